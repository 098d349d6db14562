' Handles saving, deleting, navigating and subgroup editing for a product combo on this form. The
' combo's subgroups live in the in-memory table SubGruposEdicao, and each subgroup's product list
' lives in the dictionary ProdutosSubGrupo, keyed by subgroup code. Subgroup edits change only
' these two structures. Nothing reaches the database until UpdateRegistro writes the header,
' deletes the combo's stored subgroups and re-inserts every row of SubGruposEdicao with its ticked
' products. VariavelGravacao marks insert mode: BotaoInserir starts it on one press and saves on
' the next, and FinalizaGravacao and BotaoCancela end it.
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Combo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the edited combo by updating the header and then rebuilding its stored subgroups and
    ''' products from SubGruposEdicao and ProdutosSubGrupo. It returns True only if every command
    ''' succeeds. A failed command returns False at that point, and an exception is shown and logged
    ''' with the result left False.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            ' CodigoComboEdicao is refreshed from the code box because every command below uses
            ' it.
            CodigoComboEdicao = crtNumero(txtCodigo.Text)

            ' The arguments are combo code, store, description, discount and user name, in that
            ' order; text goes through crtTexto and numbers through C_numCampo.
            Dim SQL As String = "Execute ComboProduto_Update_Registro "
            SQL &= C_numCampo(CodigoComboEdicao, False)
            SQL &= "," & crtTexto(ConfigLoja)
            SQL &= "," & crtTexto(txtDescricao.Text)
            SQL &= "," & C_numCampo(txtValorDesconto.Text, False)
            SQL &= "," & crtTexto(Config.ConfigUsuarioNome)

            If Not InserirAtualizaRegistro(Config.ConexaoDados, SQL, Config.TemWEB) Then Return False
            ' A subgroup whose product picker was never opened has no cached table yet. Loading it
            ' here, before the delete below, gives the insert loop a product table for every
            ' subgroup, so those products are re-inserted rather than dropped.
            For Each dr As DataRow In SubGruposEdicao.Rows
                Dim codigoSubgrupo As Integer = dr("codigoSubGrupo")
                If Not ProdutosSubGrupo.ContainsKey(codigoSubgrupo) Then
                    SQL = "Execute ComboProduto_Carrega_Grade_ProdutosSubGrupo "
                    SQL &= C_numCampo(CodigoComboEdicao, False)
                    SQL &= "," & C_numCampo(codigoSubgrupo, False)
                    SQL &= "," & ConfigLoja
                    ProdutosSubGrupo.Add(codigoSubgrupo, ComCLS.CarregaGridTotal(Config.ConexaoDados, SQL, Config.TemWEB).Tables(0))
                End If
            Next
            ' The delete runs after the header update and the caching loop but before the inserts,
            ' so the inserts below rebuild the stored subgroups from SubGruposEdicao.
            If Not InserirAtualizaRegistro(Config.ConexaoDados, "Execute ComboProduto_Delete_Subgrupos " & crtNumero(txtCodigo.Text) & "," & ConfigLoja, Config.TemWEB) Then Return False
            If Not SubGruposEdicao Is Nothing And SubGruposEdicao.Rows.Count > 0 Then
                For Each dr As DataRow In SubGruposEdicao.Rows
                    Dim codigoSubgrupo
                    ' codigoSubgrupo is untyped, so it is converted with CInt below to match the
                    ' Integer keys the dictionary was filled with.
                    codigoSubgrupo = C_numCampo(dr("codigoSubGrupo"), False)

                    SQL = "Execute ComboProduto_Inserir_Subgrupo "
                    SQL &= C_numCampo(CodigoComboEdicao, False)
                    SQL &= "," & codigoSubgrupo
                    SQL &= "," & crtTexto(ConfigLoja)
                    ' QuantidadeItens is appended to the command text exactly as it is stored in
                    ' the row.
                    SQL &= "," & dr("QuantidadeItens")
                    If Not InserirAtualizaRegistro(Config.ConexaoDados, SQL, Config.TemWEB) Then Return False

                    If ProdutosSubGrupo.ContainsKey(CInt(codigoSubgrupo)) Then
                        Dim Rows() As DataRow
                        ' Only products whose selecionado flag is True are inserted; a subgroup
                        ' whose products were all unticked is saved with none.
                        Rows = CType(ProdutosSubGrupo.Item(CInt(codigoSubgrupo)), DataTable).Select("selecionado = true")
                        For Each dr1 As DataRow In Rows
                            SQL = "Execute ComboProduto_Inserir_Subgrupo_produto "
                            SQL &= C_numCampo(CodigoComboEdicao, False)
                            SQL &= "," & C_numCampo(dr("codigoSubGrupo"), False)
                            SQL &= "," & crtTexto(ConfigLoja)
                            SQL &= "," & dr1("codigo")
                            If Not InserirAtualizaRegistro(Config.ConexaoDados, SQL, Config.TemWEB) Then Return False
                        Next
                    End If
                Next
            End If
            UpdateRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Exit Function
    End Function

    ''' <summary>
    ''' Leaves insert mode after a save by clearing VariavelGravacao and resetting the toolbar. In
    ''' web mode the list grid is emptied instead of reloaded; otherwise focus returns to the quick
    ''' search box.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            If Config.TemWEB Then
                Me.GridControl2.DataSource = Nothing
            Else
                txtBuscaRapida.Focus()
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works in two steps. Outside insert mode, a press only calls IniciaGravacao(False) and
    ''' returns False. In insert mode it validates, inserts and refreshes the list, then asks
    ''' whether to add another combo.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try
            If VariavelGravacao Then  'A variavel estiver como True Inicia-se o processo de Gravação de um novo Registro
                If Not VerificaCamposObrigatorio() Then BotaoInserir = False :    Exit Function
                If Not InserirRegistro() Then BotaoInserir = False : Exit Function
                If Config.TemWEB Then
                    Me.GridControl2.DataSource = Nothing
                Else
                    ModoCarregamentoGrade()
                End If

                ' Lets the grid refresh paint before the modal question appears.
                Application.DoEvents()

                ' Yes clears the fields and stays in insert mode for the next combo; No ends
                ' insert mode through FinalizaGravacao. Both answers return True.
                If MontaMsgBox("Deseja cadastrar mais fichas?", vbYesNo, Config.paf_nome) = vbYes Then
                    LimparControles()
                    txtDescricao.Focus()
                    BotaoInserir = True
                    Exit Function
                Else
                    FinalizaGravacao()
                    BotaoInserir = True
                    Exit Function
                End If
            Else 'A variável estiver como false significa que o botão foi pressionado e não iniciado a gravação
                IniciaGravacao(False)
            End If


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Exit Function
    End Function

    ''' <summary>
    ''' Abandons the current edit: leaves insert mode, clears the header and subgroup editors, and
    ''' reloads whichever combo is focused in the list grid.
    ''' </summary>
    Private Sub BotaoCancela()
        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimparControles()
            LimparSubGrupo()
            SelecionaLinhaGrid()
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Exit Sub
    End Sub

    ''' <summary>
    ''' Loads a combo into the header fields and then reloads its subgroup grid. CodigoComboEdicao
    ''' is set before the query, so it holds the new code even when no row comes back. In that case
    ''' the fields stay cleared and the subgroup grid is still reloaded.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal codigo As Integer) As Boolean
        SelecionaRegistro = False
        Cursor.Current = Cursors.WaitCursor

        Try

            LimparControles()
            CodigoComboEdicao = codigo

            Dim SQL As String
            SQL = "Execute ComboProduto_Seleciona_Registro " & CodigoComboEdicao & "," & ConfigLoja
            Dim DS As DataSet = ComCLS.RetornaDataSet(ConexaoFuncoesDados, SQL, Config.TemWEB, True)
            If DS.Tables(0).Rows.Count > 0 Then
                With DS.Tables(0)
                    txtCodigo.Text = .Rows(0).Item("Codigo")
                    txtDescricao.Text = .Rows(0).Item("Descricao")
                    txtValorDesconto.Text = .Rows(0).Item("ValorDesconto")
                    txtDataAtualizacao.Text = .Rows(0).Item("DataAtualizacao")
                    ' A null operator is shown as an empty box.
                    If .Rows(0).Item("Operador") Is DBNull.Value Then
                        txtOperador.Text = ""
                    Else
                        txtOperador.Text = .Rows(0).Item("Operador")
                    End If
                End With
            End If
            Me.ModoCarregamentoGradeSubGrupo()
            SelecionaRegistro = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
        Exit Function
    End Function
    Private Sub BotaoNovoSubGrupo()
        LimparSubGrupo()
        txtSubgrupo.Focus()
    End Sub
    ''' <summary>
    ''' ExcluirSubGrupo shows and logs its own errors, and the editor is cleared afterwards.
    ''' </summary>
    Private Sub BotaoExcluirSubGrupo()
        Try
            ExcluirSubGrupo()
            LimparSubGrupo()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the product picker for the subgroup typed in the editor. The subgroup code is looked
    ''' up by its description, and a blank box or an unknown description returns without any
    ''' message.
    ''' </summary>
    Private Sub BotaoProdutosSubGrupo()
        If txtSubgrupo.Text = "" Then Exit Sub
        Dim DS As DataSet = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute ComboProduto_Seleciona_Codigo_Subgrupo " & crtTexto(txtSubgrupo.Text) & "," & ConfigLoja, Config.TemWEB, True)
        If DS.Tables(0).Rows.Count = 0 Then Exit Sub
        CodigoSubGrupoEdicao = DS.Tables(0).Rows(0)("codigo")
        Dim Proddutoos As New FRM_Cadastro_Combo_Produtos
        Proddutoos.txtOperador.Text = txtOperador.Text
        Proddutoos.txtDataAtualizacao.Text = txtDataAtualizacao.Text
        Proddutoos.txtCombo.Text = txtDescricao.Text
        Proddutoos.txtSubGrupo.Text = txtSubgrupo.Text
        ' The cache is filled once per subgroup. If the subgroup is not yet part of the combo,
        ' every loaded product starts ticked: a new subgroup with 5 products opens with all 5
        ' selected. A subgroup already in the combo keeps the flags the query returned.
        If Not ProdutosSubGrupo.ContainsKey(CodigoSubGrupoEdicao) Then
            ProdutosSubGrupo.Add(CodigoSubGrupoEdicao, ComCLS.CarregaGridTotal(Config.ConexaoDados, "Execute ComboProduto_Carrega_Grade_ProdutosSubGrupo " & CodigoComboEdicao & "," & CodigoSubGrupoEdicao & "," & ConfigLoja, Config.TemWEB).Tables(0))
            Dim Rows() As DataRow = SubGruposEdicao.Select("CodigoSubGrupo = " & CodigoSubGrupoEdicao)
            If Not Rows.Length > 0 Then
                For Each dr As DataRow In CType(ProdutosSubGrupo.Item(CodigoSubGrupoEdicao), DataTable).Rows
                    dr.Item("selecionado") = True
                Next
            End If
        End If
        ' The dialog receives the cached table, and its Produtos is written back once it closes,
        ' so the cache holds whatever table the dialog leaves there.
        Proddutoos.Produtos = CType(ProdutosSubGrupo.Item(CodigoSubGrupoEdicao), DataTable)
        Proddutoos.ShowDialog()
        ProdutosSubGrupo.Item(CodigoSubGrupoEdicao) = Proddutoos.Produtos
    End Sub
    ''' <summary>
    ''' Adds a subgroup to the combo, or overwrites one already in it, in memory only. A blank
    ''' description or a blank or zero quantity is rejected with a message, and an unknown
    ''' description returns silently.
    ''' </summary>
    Private Sub BotaoGravarSubGrupo()
        If Trim(txtSubgrupo.Text) = "" Then
            MontaMsgBox("Formato inválido: Subgrupo em branco!", 2, Config.paf_nome)
            txtSubgrupo.Focus()
            Exit Sub
        End If
        If Trim(txtQtdItens.Text) = "" OrElse C_numCampo(txtQtdItens.Text, False) = 0 Then
            MontaMsgBox("Formato inválido: Valor de Quantidade Zerado!", 2, Config.paf_nome)
            txtQtdItens.Focus()
            Exit Sub
        End If
        Dim DS As DataSet = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute ComboProduto_Seleciona_Codigo_Subgrupo " & crtTexto(txtSubgrupo.Text) & "," & ConfigLoja, Config.TemWEB, True)
        If DS.Tables(0).Rows.Count = 0 Then Exit Sub
        CodigoSubGrupoEdicao = DS.Tables(0).Rows(0)("codigo")
        Dim dr As DataRow
        Dim Rows() As DataRow = SubGruposEdicao.Select("CodigoSubGrupo = " & CodigoSubGrupoEdicao)
        If Rows.Length > 0 Then
            ' A disabled description box means the row was opened from the subgroup grid, so it is
            ' overwritten without a question. A typed name that matches an existing subgroup asks
            ' first, and No discards the entry.
            If txtSubgrupo.Enabled Then
                If MsgBox("O subgrupo " & txtSubgrupo.Text & " já pertence ao combo, deseja sobrepor?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                    LimparSubGrupo()
                    Exit Sub
                End If
            End If
            dr = Rows(0)
        Else
            ' The new row is added to the table before its fields are filled below. A newly added
            ' subgroup also has its product list cached with every product ticked, so saving
            ' without opening the picker keeps all its products.
            dr = SubGruposEdicao.NewRow
            SubGruposEdicao.Rows.Add(dr)
            If Not ProdutosSubGrupo.ContainsKey(CodigoSubGrupoEdicao) Then
                ProdutosSubGrupo.Add(CodigoSubGrupoEdicao, ComCLS.CarregaGridTotal(Config.ConexaoDados, "Execute ComboProduto_Carrega_Grade_ProdutosSubGrupo " & CodigoComboEdicao & "," & CodigoSubGrupoEdicao & "," & ConfigLoja, Config.TemWEB).Tables(0))
                For Each dr2 As DataRow In CType(ProdutosSubGrupo.Item(CodigoSubGrupoEdicao), DataTable).Rows
                    dr2.Item("selecionado") = True
                Next
            End If
        End If
        dr.Item("CodigoSubGrupo") = CodigoSubGrupoEdicao
        dr.Item("DescricaoSubGrupo") = txtSubgrupo.Text
        dr.Item("QuantidadeItens") = crtNumero(txtQtdItens.Text)
        LimparSubGrupo()
        txtSubgrupo.Focus()

    End Sub
    ''' <summary>
    ''' Resets the subgroup editor for typing a new subgroup: empty fields, no current subgroup
    ''' code, an editable description and a disabled delete button.
    ''' </summary>
    Private Sub LimparSubGrupo()
        txtSubgrupo.Text = ""
        txtQtdItens.Text = ""
        CodigoSubGrupoEdicao = 0
        txtSubgrupo.Enabled = True
        Me.btExcluirSubGrupo.Enabled = False
    End Sub
    ''' <summary>
    ''' Copies a subgroup from SubGruposEdicao into the editor and enables delete. It also locks the
    ''' description, which makes a later BotaoGravarSubGrupo overwrite that row without asking.
    ''' Returns True only when the code is found.
    ''' </summary>
    Private Function SelecionaRegistroSubGrupo(ByVal codigo As Integer) As Boolean
        SelecionaRegistroSubGrupo = False
        Cursor.Current = Cursors.WaitCursor
        Try
            LimparSubGrupo()

            CodigoSubGrupoEdicao = codigo

            Dim Rows() As DataRow = SubGruposEdicao.Select("codigoSubGrupo = " & CodigoSubGrupoEdicao)
            Dim dr As DataRow
            If Rows.Length > 0 Then
                dr = Rows(0)
                txtSubgrupo.Enabled = False
                txtSubgrupo.Text = dr("DescricaoSubGrupo")
                txtQtdItens.Text = dr("QuantidadeItens")
                Me.btExcluirSubGrupo.Enabled = True

                SelecionaRegistroSubGrupo = True
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
        Exit Function
    End Function

    Private Sub SelecionaLinhaGrid()
        Try
            ' A negative handle means no data row is focused, so nothing is loaded.
            Row = Me.GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            SelecionaRegistro(crtNumero(Me.GridView2.GetRowCellDisplayText(Row, "Codigo")))
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub SelecionaLinhaGridSubGrupo()
        Try
            RowSubGrupo = Me.GridView1.FocusedRowHandle
            If RowSubGrupo < 0 Then Exit Sub
            SelecionaRegistroSubGrupo(crtNumero(Me.GridView1.GetRowCellDisplayText(RowSubGrupo, "CodigoSubGrupo")))
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused subgroup and its cached product list from memory only. The database
    ''' changes only when UpdateRegistro deletes and re-inserts the subgroups.
    ''' </summary>
    Private Sub ExcluirSubGrupo()
        Try
            RowSubGrupo = Me.GridView1.FocusedRowHandle
            If RowSubGrupo < 0 Then Exit Sub
            Dim codsubGrupo As Object
            codsubGrupo = crtNumero(Me.GridView1.GetRowCellDisplayText(RowSubGrupo, "CodigoSubGrupo"))
            If ProdutosSubGrupo.ContainsKey(codsubGrupo) Then
                ProdutosSubGrupo.Remove(codsubGrupo)
            End If
            If SubGruposEdicao.Select("codigoSubGrupo = " & codsubGrupo).Length > 0 Then
                SubGruposEdicao.Rows.Remove(SubGruposEdicao.Select("codigoSubGrupo = " & codsubGrupo)(0))
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the row above the first selected row and focuses it. Nothing happens on an empty grid
    ''' or when row 0 is selected.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(crtNumero(GridView2.GetRowCellDisplayText(Row - 1, "Codigo")))
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row below and focuses it. It stops at the last row, where selected index + 1
    ''' equals RowCount, or when the next row shows no code.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            Dim NRegistro As String = GridView2.GetRowCellDisplayText(Row + 1, "Codigo")
            If NRegistro = "" Then Exit Sub
            SelecionaRegistro(crtNumero(NRegistro))
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves an existing combo. It needs a loaded code and the Gravar permission, then runs
    ''' validation and UpdateRegistro; any refusal or failure returns False.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            If txtCodigo.Text = "" Then
                MontaMsgBox("Nenhum registro selecionado!", 2, Config.paf_nome)
                Exit Function
            ElseIf Not Gravar Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If
            If Not VerificaCamposObrigatorio() Then Exit Function
            If Not UpdateRegistro() Then Exit Function
            ' Web mode does not reload the list; it clears the grid instead.
            If Not Config.TemWEB Then
                ModoCarregamentoGrade()
            Else
                Me.GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()
            BotaoGravar = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The copies made by ComboProduto_Copiar_Combo_Lojas keep the combo's code, so that code is
    ''' deleted in each store chosen for replication.
    ''' </summary>
    Private Sub ReplicarExclusaoComboPorLojas()
        Try
            ' Each returned store row supplies its code through the "Código Loja" column.
            Dim dtsLojas As DataSet = FuncoesDados.ValidacoesMultilojasRetornaLojas(Me, False)
            If dtsLojas Is Nothing OrElse dtsLojas.Tables(0).Rows.Count = 0 Then Exit Sub
            For Each drLoja As DataRow In dtsLojas.Tables(0).Rows
                ' The result of each delete is not checked, so every chosen store is attempted
                ' whatever happens in the others.
                InserirAtualizaRegistro(ConexaoFuncoesDados, "Execute ComboProduto_Delete_Registro " & crtNumero(txtCodigo.Text) & "," & crtNumero(drLoja("Código Loja")), Config.TemWEB)
            Next
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the loaded combo after the code, Excluir permission and confirmation checks. It
    ''' replicates the delete to other stores when Licenca_Multilojas is set, then refreshes the
    ''' list or clears it in web mode.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try
            If txtCodigo.Text = "" Then
                MontaMsgBox("Nenhum registro selecionado!", 2, Config.paf_nome)
                Exit Function
            ElseIf Not Excluir Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            ElseIf MontaMsgBox("Deseja excluir o Combo: " & txtDescricao.Text & "?", 5, Config.paf_nome) = vbNo Then
                BotaoExcluir = False
                Exit Function
            Else
                Dim SQL As String
                SQL = "Execute ComboProduto_Delete_Registro " & crtNumero(txtCodigo.Text) & "," & ConfigLoja
                If Not InserirAtualizaRegistro(ConexaoFuncoesDados, SQL, Config.TemWEB) Then BotaoExcluir = False : Exit Function
                If Licenca_Multilojas Then Me.ReplicarExclusaoComboPorLojas()
                If Not Config.TemWEB Then
                    ' After reloading, the row index still held in Row is reselected, and if it is
                    ' now past the end it falls back to the last row. For example, deleting the
                    ' third of three combos leaves two rows; index 2 shows no code, so Row becomes
                    ' 1.
                    If Not ModoCarregamentoGrade() Then Exit Function
                    If Not Me.GridView2.RowCount = 0 Then
                        Dim cod As Object = Me.GridView2.GetRowCellDisplayText(Row, "Codigo")
                        If cod = "" Then
                            Row = Me.GridView2.RowCount - 1
                            cod = Me.GridView2.GetRowCellDisplayText(Row, "Codigo")
                            Me.GridView2.FocusedRowHandle = Row
                        End If
                        SelecionaRegistro(cod)
                    Else
                        ' When the list is now empty, IniciaGravacao(False) starts a new record.
                        IniciaGravacao(False)
                    End If
                Else
                    Me.GridControl2.DataSource = Nothing
                    LimparControles()
                End If
            End If
            BotaoExcluir = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


End Class
