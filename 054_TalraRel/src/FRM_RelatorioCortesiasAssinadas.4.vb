' Builds a report of courtesy or signed product sales, depending on TipoRelatorio, with the
' controls in two levels: the focused row of GridView1 picks what GridControl1 shows, through a
' grouped SQL query over Produto joined to Clientes. TipoRelatorio chooses between the Cortesia
' and the Pendura filter. ChkTotalizado switches both the product query (one client over the typed
' date range, or one coupon on its own day) and the column layout that AtualizaColunas builds. The
' checked stores in GridView5 become the OR filter for the all-products load. The checkbox
' handlers keep Totalizado, Detalhado, Em Aberto and Créditos consistent before they call
' AjustaFiltros, and the print routine previews GridControl2 through the DevExpress printing
' system.
Imports ClassesMisterChefNet

Partial Public Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " CTRL ENTER "
    ''' <summary>
    ''' Only Escape is handled, and it closes the form. Every other key passes through untouched.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then 'Fcha a Tela
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Regrouping leaves groups collapsed, so every group is expanded again after each grouping
    ''' change to keep the rows visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            Me.GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on a GridView1 row reloads the products for the focused row, the same as a click.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CarregaProdutos(True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the product grid before a new query. DoEvents lets the empty grid paint before the
    ''' query, which may be slow, starts.
    ''' </summary>
    Private Sub ClearProdutos()
        Try
            Me.GridControl1.DataSource = Nothing
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads GridControl1 with the products behind the focused GridView1 row and returns True only
    ''' when the grid loaded. Each early exit returns False without touching the grid.
    ''' </summary>
    Private Function CarregaProdutos(ByVal Atendente As Boolean) As Boolean
        CarregaProdutos = False
        Try


            ' VB evaluates And before Or, so this reads chkCreditos OR (ASSINADAS AND Em Aberto).
            ' In either case, nothing loads unless chkDetalhado is also checked.
            If Me.chkCreditos.Checked Or TipoRelatorio = "ASSINADAS" And Me.ChkEmAberto.Checked = True Then
                If Me.chkDetalhado.Checked = False Then
                    CarregaProdutos = False
                    Exit Function
                End If
            End If

            If Me.GridView1.DataRowCount <= 0 Then
                CarregaProdutos = False
                Exit Function
            End If

            ' A negative handle means no data row is focused, for example when a group row or
            ' nothing is selected, so there is no row to read keys from.
            If Me.GridView1.FocusedRowHandle < 0 Then
                CarregaProdutos = False
                Exit Function
            End If

            ' Empties the grid first, so a failed load leaves it blank instead of showing the
            ' previous client's products.
            ClearProdutos()


            Dim ComandoSQL As String
            Dim data_inicial As String
            Dim data_final As String


            Me.Cursor = Cursors.WaitCursor


            ' Qualifies the shared store filter with the table name. "(Loja = 3 or Loja = 5"
            ' becomes "(Produto.Loja = 3 or Produto.Loja = 5". The InStr check keeps a second call
            ' from turning it into "Produto.Produto.Loja".
            If InStr(SelecaoLojas, "Produto.Loja") = 0 Then
                SelecaoLojas = Replace(SelecaoLojas, "Loja", "Produto.Loja")
            End If


            ' Totalized mode: one client's products across the whole date range typed on the form,
            ' with group sums switched on.
            If Me.ChkTotalizado.Checked Then

                ' Group summaries 0 and 1 of GridView2 must exist. A missing index throws, and the
                ' Catch below reports it.
                Me.GridView2.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.Sum
                Me.GridView2.GroupSummary(1).SummaryType = DevExpress.Data.SummaryItemType.Sum


                ' The formatted date is concatenated into the SQL without added quotes, so the
                ' helper's result has to be a complete SQL literal on its own.
                data_inicial = FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.Text, "-", False)

                data_final = FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.Text, "-", False)

                ComandoSQL = ("SELECT C.[Tipo], CAST(C.[Código Cliente] AS NVARCHAR) + ' - ' + C.[Nome Cliente] 'Cliente', P.[Código Produto], P.[Nome Produto], SUM(P.Quantidade) 'Quantidade', ")
                ComandoSQL += ("SUM(P.Quantidade * P.Preço) 'Valor' , P.[Data Caixa], P.[Nº Cupom] ")
                ComandoSQL += ("FROM [Produto] P INNER JOIN ")
                ComandoSQL += ("Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.Loja ")
                ' The keys come from the cell display text, so they pass through
                ' Formata_Numerico_Dados to become plain numbers. Client code, client store and
                ' store together identify the client row.
                ComandoSQL += ("WHERE P.[Código Cliente] = " & FuncoesDados.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Código Cliente")))
                ComandoSQL += (" AND P.[Loja Cliente] = " & FuncoesDados.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Loja Cliente")))
                ComandoSQL += (" AND P.[Loja] = " & FuncoesDados.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Loja")))
                ComandoSQL += (" AND P.Composição = 0 ")
                ' Any TipoRelatorio other than "CORTESIAS" falls through to the Pendura filter.
                If TipoRelatorio = "CORTESIAS" Then
                    ComandoSQL += ("AND P.Cortesia = 1 ")
                Else
                    ComandoSQL += ("AND P.Pendura = 1 ")
                End If

                ComandoSQL += ("AND P.[Data Caixa] >= " & data_inicial & " AND P.[Data Caixa] <= " & data_final)
                ' The grouping merges repeated lines of the same product on the same coupon and
                ' day. For example, 2 × 5.00 and 1 × 5.00 become Quantidade 3 and Valor 15.00.
                ComandoSQL += (" GROUP BY C.[Tipo], C.[Código Cliente], C.[Nome Cliente], P.[Código Produto], P.[Nome Produto], P.[Data Caixa], P.[Nº Cupom]")
            Else

                ' Detail mode: one coupon only, so the group sums are turned off.
                Me.GridView2.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.None
                Me.GridView2.GroupSummary(1).SummaryType = DevExpress.Data.SummaryItemType.None


                ' Both bounds take the focused row's own Data Caixa, which limits the range to
                ' that single day.
                data_inicial = FuncoesDados.Formata_Data_Dados_ST(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Data Caixa"), "-", False)

                data_final = FuncoesDados.Formata_Data_Dados_ST(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Data Caixa"), "-", False)

                ComandoSQL = ("SELECT C.[Tipo], CAST(C.[Código Cliente] AS NVARCHAR) + ' - ' + C.[Nome Cliente] 'Cliente', P.[Código Produto], P.[Nome Produto], SUM(P.Quantidade) 'Quantidade', ")
                ComandoSQL += ("SUM(P.Quantidade * P.Preço) 'Valor' , P.[Data Caixa], P.[Nº Cupom] ")
                ComandoSQL += ("FROM [Produto] P INNER JOIN ")
                ComandoSQL += ("Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.Loja ")
                ' Filters on the coupon number instead of the client code, still scoped by client
                ' store and store.
                ComandoSQL += ("WHERE P.[Nº Cupom] = " & FuncoesDados.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nº Cupom")))
                ComandoSQL += (" AND P.[Loja Cliente] = " & FuncoesDados.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Loja Cliente")))
                ComandoSQL += (" AND P.[Loja] = " & FuncoesDados.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Loja")))
                ComandoSQL += (" AND Composição = 0 ")
                If TipoRelatorio = "CORTESIAS" Then
                    ComandoSQL += ("AND Cortesia = 1 ")
                Else
                    ComandoSQL += ("AND Pendura = 1 ")
                End If

                ComandoSQL += ("AND P.[Data Caixa] >= " & data_inicial & " AND P.[Data Caixa] <= " & data_final)
                ComandoSQL += (" GROUP BY C.[Tipo], C.[Código Cliente], C.[Nome Cliente], P.[Código Produto], P.[Nome Produto], P.[Data Caixa], P.[Nº Cupom]")
            End If


            ' The final SQL text is written to a fixed file before it runs, overwriting whatever
            ' that file held from the last query.
            Util.FileIO.GravaArquivoTexto("C:\Ms\MisterChefNet\Comando.txt", ComandoSQL)


            ' On failure the user gets a message and the function returns the False set at the
            ' top. The Finally block still restores the cursor.
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, Me.GridControl1, ComandoSQL, Configuracoes.Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os produtos!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If


            CarregaProdutos = True

            Exit Function

        Catch ex As Exception

            ' Exceptions are both shown and recorded through the shared error helpers, and the
            ' function returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            ' Runs on every exit path, including the early Exit Function lines after the wait
            ' cursor was set.
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Loads the products of every client in the selected stores over the form's date range, always
    ''' with group sums. It returns False if no store is chosen or the load fails.
    ''' </summary>
    Private Function CarregaTodosProdutos() As Boolean
        CarregaTodosProdutos = False
        Try
            Dim ComandoSQL As String

            Dim Data_Inicial As String
            Dim Data_Final As String


            ClearProdutos()

            'Seleção Lojas
            SelecaoLojasC = ""
            SelecaoLojas = ""

            If FuncoesDados.Licenca_Multilojas = False Then
                ' Without the multi-store license, the configured store is the only filter. The
                ' closing parenthesis is added further down.
                SelecaoLojasC = ("(C.Loja = " & ClasseFuncoesGerais.ConfigLoja)
                SelecaoLojas = ("(Loja = " & ClasseFuncoesGerais.ConfigLoja)
            Else
                For I As Integer = 0 To Me.GridView5.DataRowCount - 1
                    ' The check depends on the Marcar cell's display text reading "Checked".
                    If Me.GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = ("(C.Loja = " & Me.GridView5.GetRowCellDisplayText(I, "Código Loja"))
                        Else
                            ' Each further checked store is ORed in. With stores 2 and 7 checked,
                            ' the text becomes "(C.Loja = 2 or C.Loja = 7".
                            SelecaoLojasC += (" or C.Loja = " & Me.GridView5.GetRowCellDisplayText(I, "Código Loja"))
                        End If
                    End If
                Next
            End If

            ' An empty filter means no store is checked, so the user is sent back to the store
            ' grid and nothing is queried.
            If SelecaoLojasC = "" Then
                FuncoesDados.MontaMsgBox("Escolha uma loja !", 2, Configuracoes.Config.paf_nome)
                Me.GridControlLojas.Focus()
                Exit Function
            End If

            ' Closes the parenthesis and retargets the filter from the client table to the product
            ' table. The example above ends as "(P.Loja = 2 or P.Loja = 7)". The parentheses keep
            ' the ORs from escaping the AND conditions that follow.
            SelecaoLojasC = SelecaoLojasC + ")"
            SelecaoLojasC = Replace(SelecaoLojasC, "C.", "P.")


            Me.GridView2.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.Sum
            Me.GridView2.GroupSummary(1).SummaryType = DevExpress.Data.SummaryItemType.Sum


            Data_Inicial = FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.Text, "-", False)

            Data_Final = FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.Text, "-", False)


            ComandoSQL = ("SELECT C.[Tipo], CAST(C.[Código Cliente] AS NVARCHAR) + ' - ' + C.[Nome Cliente] 'Cliente', P.[Código Produto], P.[Nome Produto], SUM(P.Quantidade) 'Quantidade', ")
            ComandoSQL += ("SUM(P.Quantidade * P.Preço) 'Valor' , P.[Data Caixa], P.[Nº Cupom] ")
            ComandoSQL += ("FROM [Produto] P INNER JOIN ")
            ComandoSQL += ("Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.Loja ")
            ' Unlike CarregaProdutos, the WHERE has no client or coupon key, so the store filter
            ' alone limits the rows.
            ComandoSQL += ("WHERE " + SelecaoLojasC)

            ComandoSQL += (" AND P.Composição = 0 ")
            If TipoRelatorio = "CORTESIAS" Then
                ComandoSQL += ("AND P.Cortesia = 1 ")
            Else
                ComandoSQL += ("AND P.Pendura = 1 ")
            End If

            ComandoSQL += ("AND P.[Data Caixa] >= " & Data_Inicial & " AND P.[Data Caixa] <= " & Data_Final)
            ComandoSQL += (" GROUP BY C.[Tipo], C.[Código Cliente], C.[Nome Cliente], P.[Código Produto], P.[Nome Produto], P.[Data Caixa], P.[Nº Cupom]")


            Util.FileIO.GravaArquivoTexto("C:\Ms\MisterChefNet\Comando.txt", ComandoSQL)


            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, Me.GridControl1, ComandoSQL, Configuracoes.Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os produtos!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If


            CarregaTodosProdutos = True


        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clicking a row loads its products only when the grid has rows. CarregaProdutos then checks
    ''' the focused handle itself.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            If Me.GridView1.DataRowCount > 0 Then
                CarregaProdutos(True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the product grid's groups expanded after each regrouping, as done for GridView1.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the store groups expanded after regrouping. A right-click can collapse them later.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Set before Focus is called, so the focus request happens once even if it raises another
    ''' repaint or fails.
    ''' </summary>
    Private FocoInicialAplicado As Boolean = False

    ''' <summary>
    ''' This runs on every repaint, but focus goes to the start date only on the first one.
    ''' </summary>
    Private Sub FRM_RelatorioCortesiasAssinadas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If Not FocoInicialAplicado Then
                FocoInicialAplicado = True
                Me.txtDataInicio.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickGridMarcado()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the current MarcarTodos value to every store row, then flips it and relabels the
    ''' button with the next action. If MarcarTodos is True, all rows get checked and the caption
    ''' becomes "Desmarca Todas", so the next click unchecks them all.
    ''' </summary>
    Private Sub ClickGridMarcado()
        Try
            For I As Integer = 0 To Me.GridView5.DataRowCount - 1
                Me.GridView5.SetRowCellValue(I, "Marcar", MarcarTodos)
            Next

            If MarcarTodos = True Then
                Me.btMarcarTodos.Text = "Desmarca Todas"
                MarcarTodos = False
            Else
                Me.btMarcarTodos.Text = "Marca Todas"
                MarcarTodos = True
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same focused-row product load as a grid click.
    ''' </summary>
    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            CarregaProdutos(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Right-click toggles the store groups between all collapsed and all expanded, and
    ''' ExpandirLojas remembers which state was applied last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas = True Then
                    Me.GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    Me.GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If


            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Switching the totalized mode drops GridView1's column filters, since the visible columns are
    ''' about to change.
    ''' </summary>
    Private Sub ChkTotalizado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTotalizado.CheckedChanged
        Try
            Me.GridView1.ClearColumnsFilter()

            ' Totalized and detailed are not allowed together when totalized is turned on.
            ' Unchecking Detalhado does not affect the other direction.
            If ChkTotalizado.Checked = True Then
                chkDetalhado.Checked = False
            End If

            ' Filters are set before AtualizaColunas clears the grids and rebuilds the columns.
            AjustaFiltros()
            AtualizaColunas()
        Catch ex As Exception

        Finally
            ' The filter panel is hidden in Finally, so it stays hidden even if a step above
            ' throws.
            Me.GridView1.OptionsView.ShowFilterPanel = False
        End Try
    End Sub


    Private Sub ChkEmAberto_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkEmAberto.CheckedChanged
        Try

            ' The checkbox rules apply only to the ASSINADAS report. For other types, only
            ' AjustaFiltros runs.
            If Me.TipoRelatorio = "ASSINADAS" Then
                If chkDetalhado.Checked Then
                    If ChkEmAberto.Checked = True Then
                        ' Setting chkCreditos raises its CheckedChanged handler below whenever the
                        ' value changes, which also calls AjustaFiltros. Unchecking it here, while
                        ' Detalhado is still checked, leaves that handler nothing to change.
                        chkCreditos.Checked = False
                        chkDetalhado.Checked = False
                    End If
                Else
                    If ChkEmAberto.Checked Then
                        chkDetalhado.Checked = False
                    End If
                End If
            End If

            AjustaFiltros()
        Catch ex As Exception

        Finally
            Me.GridView1.OptionsView.ShowFilterPanel = False
        End Try
    End Sub

    ''' <summary>
    ''' Checking Créditos turns off Detalhado and clears GridView1's column filters before the
    ''' filters are reapplied.
    ''' </summary>
    Private Sub chkCreditos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCreditos.CheckedChanged
        Try
            Me.GridView1.ClearColumnsFilter()
            If chkCreditos.Checked Then
                chkDetalhado.Checked = False
            End If

            If chkDetalhado.Checked Then
                If chkCreditos.Checked Then
                    ChkEmAberto.Checked = False
                End If
            End If

            AjustaFiltros()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GridView1's grouping and column order for the current mode. Both grids are cleared
    ''' first, so their data has to be loaded again afterwards.
    ''' </summary>
    Private Sub AtualizaColunas()
        Try

            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing

            ' indiceAgrupar counts group levels and indiceVisible counts data-column positions.
            ' Each column placed takes the next number.
            Dim indiceAgrupar As Integer = 0

            Dim indiceVisible As Integer = 0


            ' Totalized, multi-store, not detailed: groups are Loja(0) and Tipo(1), and the
            ' columns are LojaCliente 0, CodigoCliente 1, Cliente 2, CodExterno 3, Telefone 4,
            ' ValorTotal 5.
            If ChkTotalizado.Checked = True Then

                GridView1.ClearGrouping()

                ColCupom.Visible = False
                ColData.Visible = False
                ColTelefone.Visible = True

                If FuncoesDados.Licenca_Multilojas = True Then
                    ' Each grouping column is made visible, given its group level, grouped, and
                    ' then hidden, so it acts only as a group header and never as a data column.
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = indiceAgrupar
                    ColLoja.Group()
                    ColLoja.Visible = False
                    indiceAgrupar += 1
                Else
                    ColLoja.Visible = False
                End If

                ColTipo.Visible = True
                ColTipo.GroupIndex = indiceAgrupar
                ColTipo.Group()
                ColTipo.Visible = False
                indiceAgrupar += 1

                ColLojaCliente.VisibleIndex = indiceVisible
                indiceVisible += 1

                ColCodigoCliente.VisibleIndex = indiceVisible
                indiceVisible += 1

                ' In totalized mode, the client becomes a group level only when detailed.
                ' Otherwise it stays a plain column.
                If chkDetalhado.Checked Then
                    ColCliente.Visible = True
                    ColCliente.GroupIndex = indiceAgrupar
                    ColCliente.Group()
                    ColCliente.Visible = False
                    indiceAgrupar += 1
                Else
                    ColCliente.VisibleIndex = indiceVisible
                    indiceVisible += 1

                End If


                ColCodExterno.VisibleIndex = indiceVisible
                indiceVisible += 1


                ColTelefone.VisibleIndex = indiceVisible
                indiceVisible += 1

                If chkDetalhado.Checked Then
                    ColMovimento.Visible = True
                    ColMovimento.VisibleIndex = indiceVisible
                    indiceVisible += 1
                Else
                    ColMovimento.Visible = False
                End If


                ColValorTotal.VisibleIndex = indiceVisible
                indiceVisible += 1

                GridView1.RefreshData()

            Else

                GridView1.ClearGrouping()

                ' Coupon and date are shown only in this mode, and Telefone only in the totalized
                ' mode.
                ColCupom.Visible = True
                ColData.Visible = True
                ColTelefone.Visible = False

                If FuncoesDados.Licenca_Multilojas = True Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = indiceAgrupar
                    ColLoja.Group()
                    ColLoja.Visible = False
                    indiceAgrupar += 1
                Else
                    ColLoja.Visible = False
                End If

                ColTipo.Visible = True
                ColTipo.GroupIndex = indiceAgrupar
                ColTipo.Group()
                ColTipo.Visible = False
                indiceAgrupar += 1

                ColCliente.Visible = True
                ColCliente.GroupIndex = indiceAgrupar
                ColCliente.Group()
                ColCliente.Visible = False
                indiceAgrupar += 1

                ColLojaCliente.VisibleIndex = indiceVisible
                indiceVisible += 1

                ColCodigoCliente.VisibleIndex = indiceVisible
                indiceVisible += 1

                ColCodExterno.VisibleIndex = indiceVisible
                indiceVisible += 1

                ColCupom.VisibleIndex = indiceVisible
                indiceVisible += 1

                ColData.VisibleIndex = indiceVisible
                indiceVisible += 1

                If chkDetalhado.Checked Then
                    ColMovimento.Visible = True
                    ColMovimento.VisibleIndex = indiceVisible
                    indiceVisible += 1
                Else
                    ColMovimento.Visible = False
                End If


                ColValorTotal.VisibleIndex = indiceVisible
                indiceVisible += 1


                GridView1.RefreshData()
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a preview of GridControl2 with a title header and page-number footer, and returns
    ''' True once the preview dialog closes normally.
    ''' </summary>
    Private Function PrintCortesiaAssinada80Col() As Boolean
        PrintCortesiaAssinada80Col = False
        Dim PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem = Nothing
        Dim link1 As DevExpress.XtraPrinting.PrintableComponentLink = Nothing
        Try
            ' An empty GridView1 stops the print with a message before any printing objects are
            ' created.
            If Me.GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
            link1 = New DevExpress.XtraPrinting.PrintableComponentLink(PrintingSystem1)

            link1.Component = Me.GridControl2

            ' The title and date range go into shared FuncoesDados fields before CreateDocument,
            ' which is when the header handler attached below builds the header area.
            If Me.TipoRelatorio = "CORTESIAS" Then
                FuncoesDados.TituloRelatorio = "Listagem de Cortesias"
            Else
                FuncoesDados.TituloRelatorio = "Listagem de Assinadas"
            End If

            FuncoesDados.arzDataUmRelatorio = Me.txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = Me.txtDataFim.Text

            AddHandler link1.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
            ' "[Page #]" and "[Pages #]" are placeholders that the printing system replaces with
            ' the current page and the page total.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Passing Nothing for the header means this object adds only the footer. The header
            ' comes from the CreateMarginalHeaderArea handler.
            Dim pageFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)


            FuncoesDados.Figura = Me.PictureBox1.Image
            link1.PageHeaderFooter = pageFooter


            link1.Margins.Bottom = 5
            link1.Margins.Top = 5
            link1.Margins.Left = 5
            link1.Margins.Right = 5

            ' The document has to be created before the preview can show it. The preview dialog is
            ' modal, so cleanup waits until the user closes it.
            link1.CreateDocument()

            link1.ShowPreviewDialog()

            PrintCortesiaAssinada80Col = True

            Exit Function

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            ' Detaches the shared header handler before disposing the link, so nothing else stays
            ' attached to the link's event. Both objects are checked for Nothing because an
            ' exception can occur before either is created.
            If link1 IsNot Nothing Then
                RemoveHandler link1.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea
                link1.Dispose()
            End If
            If PrintingSystem1 IsNot Nothing Then
                PrintingSystem1.Dispose()
            End If
            Cursor.Current = Cursors.Default
        End Try

    End Function

End Class
