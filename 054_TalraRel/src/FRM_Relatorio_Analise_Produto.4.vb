' Builds the on-screen product analysis report, in which stock quantities per product over a date
' range are grouped in a DevExpress grid and can be printed or exported. ConfiguraColuna rebuilds
' GridView2's grouping levels, column order, captions, tooltips and group totals from the option
' checkboxes. The group, subgroup and supplier checkboxes each fill a small pick-list grid from
' the Estoque table with an unticked Marcado column, and the matching "all" checkbox ticks or
' unticks every row of that list. The toolbar closes, prints or exports GridView2, and exporting
' is refused while the grid has no data rows.
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Data
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the grid layout when the detailed-entry option changes, and ignores any error.
    ''' </summary>
    Private Sub chkEntradaDetalhada_CheckedChanged(sender As Object, e As System.EventArgs)
        Try

            ConfiguraColuna()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears GridView2's data and grouping, then regroups by group, subgroup and supplier (each
    ''' only if ticked) and always by product, lays out the visible columns in a fixed order, and
    ''' picks captions and tooltips for the four combinations of detailed entry and detailed exit.
    ''' The columns are gathered into one Try so that, on any error, the message goes to the two
    ''' ClasseFuncoesGerais routines and the wait label and cursor are still reset in Finally.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            ' Nothing is rebuilt while CarregandoTela is True, but the Finally block still runs
            ' and hides the label and resets the cursor.
            If CarregandoTela = False Then
                lblAguarde.Visible = True
                Cursor = Cursors.WaitCursor
                ' Lets the wait label and cursor paint before the grid work holds the UI thread.
                Application.DoEvents()

                GridView2.ClearGrouping()
                ' The data source is removed here and not set again in this method, so the grid
                ' has no rows when it returns.
                GridControl2.DataSource = Nothing
                ' Count_Group is the next free grouping level; each ticked option takes one level,
                ' so levels stay contiguous from 0.
                Dim Count_Group As Integer = 0

                If chkGrupoSelect.CheckState = CheckState.Checked Then
                    ' Each column is shown, grouped at the current level and hidden again; its
                    ' grouping stays in place while it is kept out of the data columns.
                    ColGrupoGrid.Visible = True
                    ColGrupoGrid.GroupIndex = Count_Group
                    ColGrupoGrid.Group()
                    ColGrupoGrid.Visible = False
                    Count_Group += 1
                Else
                    ColGrupoGrid.Visible = False
                End If

                ' Example: with group and supplier ticked and subgroup not, group gets level 0,
                ' supplier level 1 and product level 2.
                If chkSubgrupoSelect.CheckState = CheckState.Checked Then
                    ColSubgrupoGrid.Visible = True
                    ColSubgrupoGrid.GroupIndex = Count_Group
                    ColSubgrupoGrid.Group()
                    ColSubgrupoGrid.Visible = False
                    Count_Group += 1
                Else
                    ColSubgrupoGrid.Visible = False
                End If

                If chkFornecedorSelect.CheckState = CheckState.Checked Then
                    ColFornecedorGrid.Visible = True
                    ColFornecedorGrid.GroupIndex = Count_Group
                    ColFornecedorGrid.Group()
                    ColFornecedorGrid.Visible = False
                    Count_Group += 1
                Else
                    ColFornecedorGrid.Visible = False
                End If

                ' Product is always the innermost grouping level, whatever options are ticked.
                ColProduto.Visible = True
                ColProduto.GroupIndex = Count_Group
                ColProduto.Group()
                ColProduto.Visible = False
                Count_Group += 1

                'colunas que ficam visiveis
                Dim Count_VisibleIndex As Integer = 0

                ' Assigning VisibleIndex in sequence fixes the left-to-right order. With both
                ' detailed options off, Unidade is 0, and the columns run through to Valor Desvio
                ' at 11; with both on, three extra columns shift it to 14.
                ColUnidade.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ColDataInicial.Visible = True
                ColDataInicial.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ColEstoqueInicial.ToolTip = "Quantidade contada no inventário feito na data inicial"
                ColEstoqueInicial.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ColCompras.ToolTip = "Soma das quantidades (Un Saída) das entradas de mercadorias, entregues entre a data inicial e a data final"
                ColCompras.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ColEntradaLoja.ToolTip = "Soma das quantidades recebidas de outro estoque ou loja (caso use transferência entre estoque e lojas) entre a data inicial e a data final"
                ColEntradaLoja.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ' Entrada Estoque appears only when detailed entry is ticked and then sits right
                ' after Entrada Loja.
                If chkEntradaDetalhada.Checked Then
                    ColEntradaEstoque.ToolTip = ""
                    ColEntradaEstoque.Visible = True
                    ColEntradaEstoque.VisibleIndex = Count_VisibleIndex
                    Count_VisibleIndex += 1
                Else
                    ColEntradaEstoque.Visible = False
                End If

                ColSaidaLoja.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1
                ColSaidaLoja.ToolTip = "Soma das quantidades enviadas para outro estoque ou loja, ou saída almoxarifado (caso use transferência entre estoque e lojas e almoxarifado) entre a data inicial e a data final"

                ' Detailed exit controls both Saida Estoque and Almoxarifado; when it is off,
                ' neither takes a position and Estoque Final moves up by two.
                If chkSaidaDetalhada.Checked Then
                    ColSaidaEstoque.Visible = True
                    ColSaidaEstoque.VisibleIndex = Count_VisibleIndex
                    Count_VisibleIndex += 1
                Else
                    ColSaidaEstoque.Visible = False

                End If

                If chkSaidaDetalhada.Checked Then
                    ColAlmoxarifado.Visible = True
                    ColAlmoxarifado.VisibleIndex = Count_VisibleIndex
                    Count_VisibleIndex += 1
                Else
                    ColAlmoxarifado.Visible = False
                End If

                ColEstoqueFinal.ToolTip = "Quantidade contada no inventário feito na data Final"
                ColEstoqueFinal.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ColConsumo.ToolTip = "Soma(Estoque Inicial + Compras + Entradas - Saidas - Contagem Manual) ou seja tudo que entrou, menos tudo qwue saiu, menos o que sobrou no periodo."
                ColConsumo.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ColValorConsumo.ToolTip = "Consumo Real x Preço de Custo"
                ColValorConsumo.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ColConsumoSistema.ToolTip = "Soma de todas as saidas de estoque por vendas diretas, composição ou produção"
                ColConsumoSistema.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ColDesvio.ToolTip = "Consumo Real - Consumo Teórico"
                ColDesvio.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1

                ColValorDesvio.ToolTip = "Qt.Desvio x Preço de Custo"
                ColValorDesvio.VisibleIndex = Count_VisibleIndex
                Count_VisibleIndex += 1
                ' Whichever branch is taken, the captions and tooltips of Entrada Loja, Saida Loja
                ' and Consumo are set again here, so they match the breakdown on screen. A column
                ' whose split is shown is labelled per store, while one whose split is hidden is
                ' labelled as the combined total.
                If chkEntradaDetalhada.Checked Then

                    If chkSaidaDetalhada.Checked Then
                        ColEntradaLoja.Caption = "Entrada Loja"
                        ColEntradaLoja.ToolTip = "Qtde recebida atraves de transferencia de outra loja."

                        ColSaidaLoja.Caption = "Saida Loja"
                        ColSaidaLoja.ToolTip = "Qtde saida atraves de transferencia para uma outra loja."
                        ColConsumo.ToolTip = "Qtde real consumida (Estoque Inicial + Compras + Entrada Loja + Entrada Estoque - Saida Loja - Saida Estoque - Almoxarifado - Contagem Manual)."
                    Else
                        ColEntradaLoja.Caption = "Entrada Loja"
                        ColEntradaLoja.ToolTip = "Qtde recebida atraves de transferencia de outra loja."

                        ColSaidaLoja.Caption = "Saidas"
                        ColSaidaLoja.ToolTip = "Qtde saida atraves de (transferencia para uma outra loja + transferencia para outro estoque + almoxarifado)."
                        ColConsumo.ToolTip = "Qtde real consumida (Estoque Inicial + Compras + Entrada Loja + Entrada Estoque - Saidas - Contagem Manual)."

                    End If

                Else
                    If chkSaidaDetalhada.Checked Then

                        ColEntradaLoja.Caption = "Entradas"
                        ColEntradaLoja.ToolTip = "Qtde recebida atraves de (transferencia de outra loja + transferencia de outro estoque)."

                        ColSaidaLoja.Caption = "Saida Loja"
                        ColSaidaLoja.ToolTip = "Qtde saida atraves de transferencia para uma outra loja."
                        ColConsumo.ToolTip = "Qtde real consumida (Estoque Inicial + Compras + Entradas - Saida Loja - Saida Estoque - Almoxarifado - Contagem Manual)."
                    Else
                        ColEntradaLoja.Caption = "Entradas"
                        ColEntradaLoja.ToolTip = "Qtde recebida atraves de (transferencia de outra loja + transferencia de outro estoque)."

                        ColSaidaLoja.Caption = "Saidas"
                        ColSaidaLoja.ToolTip = "Qtde saida atraves de (transferencia para uma outra loja + transferencia para outro estoque + almoxarifado)."
                        ColConsumo.ToolTip = "Qtde real consumida (Estoque Inicial + Compras + Entradas - Saidas - Contagem Manual)."

                    End If

                End If

                ' Group totals are shown only when the partial-totals option is ticked.
                If chkTotalizadoParcial.CheckState = CheckState.Checked Then
                    ' Clearing before adding keeps repeated calls from piling up duplicate summary
                    ' items.
                    GridView2.GroupSummary.Clear()
                    ' Each summary is keyed by field name and bound to the column of the same
                    ' name; quantities use three decimals and money values ("Valor ...") two.
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Compras", GridView2.Columns("Compras"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Entradas", GridView2.Columns("Entradas"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Entrada Loja", GridView2.Columns("Entrada Loja"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Entrada Estoque", GridView2.Columns("Entrada Estoque"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Saidas", GridView2.Columns("Saidas"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Saida Loja", GridView2.Columns("Saida Loja"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Saida Estoque", GridView2.Columns("Saida Estoque"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Almoxarifado", GridView2.Columns("Almoxarifado"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Consumo", GridView2.Columns("Consumo"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Consumo", GridView2.Columns("Valor Consumo"), "{0:n2}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Consumo Sistema", GridView2.Columns("Consumo Sistema"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Desvio", GridView2.Columns("Desvio"), "{0:n3}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Desvio", GridView2.Columns("Valor Desvio"), "{0:n2}")
                Else
                    ' With partial totals off, group rows show no sums.
                    GridView2.GroupSummary.Clear()
                End If

                ' Keeps the grouped columns from also appearing among the data columns.
                GridView2.OptionsView.ShowGroupedColumns = False

                GridView2.RefreshData()

                ' Processes pending window messages once the refresh is done, before Finally hides
                ' the wait label.
                Application.DoEvents()
            End If

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on success, on error and when nothing was rebuilt.
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub

#Region " Mudanças da tela "

    ''' <summary>
    ''' Loads the report through CarregaRelatorio; any error it lets through is ignored here.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Makes the code range fields editable only while the range option is ticked; unticking locks
    ''' them and sets both to Nullo, so no old range is left behind.
    ''' </summary>
    Private Sub chkIntervaloCodigos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIntervaloCodigos.CheckedChanged
        Try
            If chkIntervaloCodigos.CheckState = CheckState.Checked Then
                txtCodigoInicio.ReadOnly = False
                txtCodigoFim.ReadOnly = False
            Else

                txtCodigoInicio.ReadOnly = True
                txtCodigoFim.ReadOnly = True

                txtCodigoInicio.Text = Nullo
                txtCodigoFim.Text = Nullo
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' F7 opens the product lookup only while the start code field is editable, and a returned code
    ''' replaces its text; when CodigoCardapio equals Nullo the field is left unchanged.
    ''' </summary>
    Private Sub txtCodigoInicio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoInicio.KeyDown
        Try
            If txtCodigoInicio.ReadOnly = False Then
                If e.KeyCode = Keys.F7 Then
                    AbreCardapio()
                    If CodigoCardapio <> Nullo Then
                        txtCodigoInicio.Text = CodigoCardapio
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the product lookup through TelaCardapio and copies ArmazenaCodigoCardapio into
    ''' CodigoCardapio for the key handlers to read. Errors are ignored.
    ''' </summary>
    Private Sub AbreCardapio()
        Try
            TelaCardapio(1, "Compras", True, Config.TemWEB, "", False, "", 0, False)
            ' When the lookup returns nothing, CodigoCardapio is emptied.
            If ArmazenaCodigoCardapio <> "" Then
                CodigoCardapio = ArmazenaCodigoCardapio
            Else
                CodigoCardapio = Nullo
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same F7 lookup as the start code field, and Enter moves focus to the filter button, but only
    ''' once the end code is not Nullo.
    ''' </summary>
    Private Sub txtCodigoFim_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoFim.KeyDown
        Try
            If txtCodigoFim.ReadOnly = False Then
                If e.KeyCode = Keys.F7 Then
                    AbreCardapio()
                    If CodigoCardapio <> Nullo Then

                        txtCodigoFim.Text = CodigoCardapio
                    End If
                End If
                If e.KeyCode = Keys.Enter Then
                    If txtCodigoFim.Text <> Nullo Then
                        btFiltrar.Focus()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unticking clears the group pick-list and locks its "all" box. Ticking fills the list for the
    ''' current store and unlocks the "all" box.
    ''' </summary>
    Private Sub chkGrupoSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGrupoSelect.CheckedChanged
        Try
            If chkGrupoSelect.Checked = False Then

                ' The list is emptied before the "all" box is unticked, so the untick handler that
                ' follows loops over zero rows.
                GrdCtrlGrupo.DataSource = Nothing
                chkGrupoTodo.Checked = False
                chkGrupoTodo.Properties.ReadOnly = True

            Else
                ' Lists each non-empty group once for the store given by ConfigLoja, with Marcado
                ' starting False. Composite products count only when Processado is 1.
                GridLoadModulo(Config.ConexaoDados, GrdCtrlGrupo, "SELECT DISTINCT [Grupo], CAST (0 as Bit) as [Marcado] FROM Estoque where (([Produto Composto] = 0) or ([Produto Composto] = 1 and [Processado] = 1)) and  [Grupo] <> '' and [Loja] = " + crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB)

                chkGrupoTodo.Properties.ReadOnly = False

                ' An empty result shows a message and unticks the option. That change raises this
                ' handler again, which takes the unchecked branch and clears the list.
                If GridViewGrupos.RowCount = 0 Then
                    MsgBox("Nenhum grupo encontrado !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Config.paf_nome)
                    chkGrupoSelect.Checked = False
                    chkGrupoTodo.Checked = False
                    chkGrupoTodo.Properties.ReadOnly = True
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkGrupoTodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGrupoTodo.CheckedChanged
        Try
            If chkGrupoTodo.Checked Then
                GrupoTodo(True)
            Else
                GrupoTodo(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets Marcado to Value on every data row of the group list. With no data source, DataRowCount
    ''' is 0 and nothing changes.
    ''' </summary>
    Private Sub GrupoTodo(ByVal Value As Boolean)
        Try

            ' Row handles 0 to DataRowCount - 1 cover the data rows only, not group rows.
            For i As Integer = 0 To GridViewGrupos.DataRowCount - 1
                GridViewGrupos.SetRowCellValue(i, "Marcado", Value)
            Next


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the group option, but for subgroups: unticking empties the list and
    ''' locks the "all" box, and ticking fills it for the current store.
    ''' </summary>
    Private Sub chkSubgrupoSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubgrupoSelect.CheckedChanged
        Try
            If chkSubgrupoSelect.Checked = False Then

                GrdCtrlSubgrupo.DataSource = Nothing
                chkSubgrupoTodo.Checked = False
                chkSubgrupoTodo.Properties.ReadOnly = True

            Else
                ' Same filter as the group query: non-empty subgroup, current store, and composite
                ' products only when processed.
                GridLoadModulo(Config.ConexaoDados, GrdCtrlSubgrupo, "SELECT DISTINCT [Subgrupo], CAST (0 as Bit) as [Marcado] FROM Estoque where (([Produto Composto] = 0) or ([Produto Composto] = 1 and [Processado] = 1)) and  [Subgrupo] <> '' and [Loja] = " + crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB)

                chkSubgrupoTodo.Properties.ReadOnly = False

                ' With no subgroups found, the option is unticked and this handler runs again
                ' through its unchecked branch.
                If GridViewSubgrupos.RowCount = 0 Then
                    MsgBox("Nenhum subgrupo encontrado !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Config.paf_nome)
                    chkSubgrupoSelect.Checked = False
                    chkSubgrupoTodo.Checked = False
                    chkSubgrupoTodo.Properties.ReadOnly = True
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the "all" box state to SubgrupoTodo; errors are ignored.
    ''' </summary>
    Private Sub chkSubgrupoTodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubgrupoTodo.CheckedChanged
        Try
            If chkSubgrupoTodo.Checked Then

                SubgrupoTodo(True)

            Else

                SubgrupoTodo(False)

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes Value into Marcado on each data row of the subgroup list; an empty list is left as it
    ''' is.
    ''' </summary>
    Private Sub SubgrupoTodo(ByVal Value As Boolean)
        Try

            For i As Integer = 0 To GridViewSubgrupos.DataRowCount - 1
                GridViewSubgrupos.SetRowCellValue(i, "Marcado", Value)
            Next


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the group option, but for suppliers, loading the pick-list or clearing
    ''' it and locking its "all" box.
    ''' </summary>
    Private Sub chkFornecedorSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFornecedorSelect.CheckedChanged
        Try
            If chkFornecedorSelect.Checked = False Then

                GrdCtrlFornecedor.DataSource = Nothing
                chkFornecedorTodo.Checked = False
                chkFornecedorTodo.Properties.ReadOnly = True

            Else
                ' Lists each non-empty supplier once for the current store, under the same rule
                ' for composite products, with Marcado starting False.
                GridLoadModulo(Config.ConexaoDados, GrdCtrlFornecedor, "SELECT DISTINCT [Fornecedor], CAST (0 as Bit) as [Marcado] FROM Estoque Where[Fornecedor] <> '' And (([Produto Composto] = 0) Or ([Produto Composto] = 1 And [Processado] = 1)) And [Loja] =  " + crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB)

                chkFornecedorTodo.Properties.ReadOnly = False

                ' With no suppliers found, the option is unticked and this handler runs again
                ' through its unchecked branch.
                If GridViewFornecedor.RowCount = 0 Then
                    MsgBox("Nenhum fornecedor encontrado !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Config.paf_nome)
                    chkFornecedorSelect.Checked = False
                    chkFornecedorTodo.Checked = False
                    chkFornecedorTodo.Properties.ReadOnly = True
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the "all" box state to FornecedorTodo; errors are ignored.
    ''' </summary>
    Private Sub chkFornecedorTodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFornecedorTodo.CheckedChanged
        Try
            If chkFornecedorTodo.Checked Then
                FornecedorTodo(True)
            Else
                FornecedorTodo(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes Value into Marcado on each supplier data row; with zero rows the loop body never
    ''' runs.
    ''' </summary>
    Private Sub FornecedorTodo(ByVal Value As Boolean)
        Try

            For i As Integer = 0 To GridViewFornecedor.DataRowCount - 1
                GridViewFornecedor.SetRowCellValue(i, "Marcado", Value)
            Next


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region " Botões da Barra de Ferramentas "

    ''' <summary>
    ''' Closes the form through CloseFRM.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the report through PrintRelatorioFRM; errors are ignored.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Expotar Relatorios

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            ' Exports only when GridView2 has data rows. The Excel export takes the GridControl,
            ' while HTML and text take the view. The file name joins "RLTAnaliseCMV",
            ' ArmazenaDataExporta, ArmazenaLojaExporta and the extension, and the fixed folder and
            ' the file-type filter are passed along.
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RLTAnaliseCMV" + ArmazenaDataExporta + ArmazenaLojaExporta + ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                ' With no rows, a message is shown and no file is written.
                MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then

                ' HTML export uses the same row check, folder and name pattern as the Excel
                ' export.
                ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTAnaliseCMV" + ArmazenaDataExporta + ArmazenaLojaExporta + ".html", "Arquivos Texto (*.html)|*.html")

            Else
                MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then

                ' Text export follows the same pattern and passes two more arguments to
                ' ExportaRelatoriosTXT.
                ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTAnaliseCMV" + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else
                MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
