Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports Stimulsoft.Base
Imports Stimulsoft.Report
Imports Stimulsoft.Controls
Imports DevExpress.Utils
Imports ClassesMisterChefNet.UsarCLS
Imports ClassesMisterChefNet.FuncoesDados


Partial Public Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Re-runs the whole layout so the Entrada Estoque column and the caption set follow the box.
    ''' An exception escaping here is discarded, since ConfiguraColuna reports its own errors.
    ''' </summary>
    Private Sub chkEntradaDetalhada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ConfiguraColuna()
        Catch ex As Exception
        End Try
    End Sub

    '################################################################################################################################    
    ' Configuração das colunas visiveis da Grid de Analise Produtos
    '################################################################################################################################   
    Private Sub ConfiguraColuna()
        ' Rebuilds grouping, column order, texts and group summaries from the current checkbox
        ' states. Because the Finally block always runs, the progress picture is hidden and the
        ' cursor restored even when the CarregandoTela guard skips the body.
        Try
            ' While CarregandoTela is True, no grid setting changes; the Finally block below still
            ' runs.
            If CarregandoTela = False Then
                PbAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                ' Lets the progress picture and wait cursor paint before the regrouping work
                ' starts.
                Application.DoEvents()

                ' Clearing all grouping first means each pass starts with no group columns, so the
                ' GroupIndex values assigned below always begin at 0 and no level from an earlier
                ' run survives.
                GridView2.ClearGrouping()
                GridControl2.DataSource = Nothing

                ' GrupoIndex is the next free group level and Visible the next free VisibleIndex.
                ' Example: with group and supplier ticked and subgroup not, Grupo gets level 0,
                ' Fornecedor level 1 and Produto level 2.
                Dim GrupoIndex As Integer = 0
                Dim Visible As Integer = 0

                ' The column is shown just long enough to be grouped and then hidden again. With
                ' ShowGroupedColumns set to False further down, the value appears in the group row
                ' and is not repeated as a data column.
                If chkGrupoSelect.CheckState = CheckState.Checked Then
                    ColGrupoGrid.Visible = True                                   ' Agrupa pelo grupo do produto
                    ColGrupoGrid.GroupIndex = GrupoIndex
                    ColGrupoGrid.Group()
                    ColGrupoGrid.Visible = False
                    GrupoIndex = GrupoIndex + 1
                Else
                    ' An unticked level only hides the column and uses no GroupIndex, so the
                    ' levels that follow move up by one.
                    ColGrupoGrid.Visible = False
                End If

                If chkSubgrupoSelect.CheckState = CheckState.Checked Then
                    ColSubgrupoGrid.Visible = True                              ' Agrupa pelo subgrupo do produto
                    ColSubgrupoGrid.GroupIndex = GrupoIndex
                    ColSubgrupoGrid.Group()
                    ColSubgrupoGrid.Visible = False
                    GrupoIndex = GrupoIndex + 1
                Else
                    ColSubgrupoGrid.Visible = False
                End If

                If chkFornecedorSelect.CheckState = CheckState.Checked Then
                    ColFornecedorGrid.Visible = True                       ' Agrupa pelo fornecedor do produto
                    ColFornecedorGrid.GroupIndex = GrupoIndex
                    ColFornecedorGrid.Group()
                    ColFornecedorGrid.Visible = False
                    GrupoIndex = GrupoIndex + 1
                Else
                    ColFornecedorGrid.Visible = False
                End If

                ' Product is always the innermost group level, so its GroupIndex equals the number
                ' of ticked grouping boxes (0 to 3).
                ColProduto.Visible = True                                      ' Muda para coluna Produto Visivel
                ColProduto.GroupIndex = GrupoIndex
                ColProduto.Group()
                ColProduto.Visible = False
                'Coloca o Pai ficando invisivel (pra nâo duplicar o nome do Produto na coiuna)
                GrupoIndex = GrupoIndex + 1

                ' Mostra coluna de unidade
                ColUnidade.VisibleIndex = Visible
                ' Fixed columns take consecutive indexes starting at 0; Unidade is always first.
                Visible = Visible + 1

                ' Mostra coluna de Data  Inicial
                ColDataInicial.Visible = True
                ColDataInicial.VisibleIndex = Visible
                Visible = Visible + 1

                ' Mostra coluna de Estoque Inicial
                ColEstoqueInicial.ToolTip = "Quantidade contada no inventário feito na data inicial"
                ColEstoqueInicial.VisibleIndex = Visible
                Visible = Visible + 1


                ' Mostra coluna de Compras e ToolTip
                ColCompras.ToolTip = "Soma das quantidades (Un Saída) das entradas de mercadorias, entregues entre a data inicial e a data final"
                ColCompras.VisibleIndex = Visible
                Visible = Visible + 1

                ' Mostra coluna Entrada Loja, mas do sistema chefnet e ToolTip
                ColEntradaLoja.ToolTip = "Soma das quantidades recebidas de outro estoque ou loja (caso use transferência entre estoque e lojas) entre a data inicial e a data final"
                ColEntradaLoja.VisibleIndex = Visible
                Visible = Visible + 1


                ' Optional columns take an index only when shown, so every later column shifts.
                ' With both detail boxes off the order runs Unidade 0 to Valor Desvio 11; with
                ' both on, Entrada Estoque is 5, Saida Loja 6, Saida Estoque 7, Almoxarifado 8,
                ' Estoque Final 9 and Valor Desvio 14.
                If chkEntradaDetalhada.Checked = True Then
                    ' Mostra coluna Entrada Estoque, do sistema chefnet
                    ColEntradaEstoque.ToolTip = ""
                    ColEntradaEstoque.Visible = True
                    ColEntradaEstoque.VisibleIndex = Visible
                    Visible = Visible + 1
                Else
                    ColEntradaEstoque.Visible = False
                End If

                ' Mostra coluna de Saídas, mas de outra loja ou transferencia
                ColSaidaLoja.VisibleIndex = Visible
                Visible = Visible + 1
                ColSaidaLoja.ToolTip = "Soma das quantidades enviadas para outro estoque ou loja, ou saída almoxarifado (caso use transferência entre estoque e lojas e almoxarifado) entre a data inicial e a data final"

                ' The detailed-exit box controls both Saida Estoque and the Almoxarifado column
                ' below, so ticking it adds two columns.
                If chkSaidaDetalhada.Checked = True Then
                    ' Mostra coluna Saida Estoque, do sistema chefnet
                    ColSaidaEstoque.Visible = True
                    ColSaidaEstoque.VisibleIndex = Visible
                    Visible = Visible + 1
                Else
                    ColSaidaEstoque.Visible = False
                End If

                ' Tested again on the same box; Almoxarifado must come after Saida Estoque so its
                ' VisibleIndex is the next number.
                If chkSaidaDetalhada.Checked = True Then
                    ' Mostra coluna Almoxarifado, do sistema chefnet
                    ColAlmoxarifado.Visible = True
                    ColAlmoxarifado.VisibleIndex = Visible
                    Visible = Visible + 1
                Else
                    ColAlmoxarifado.Visible = False
                End If

                ' Mostra coluna Estoque Final
                ColEstoqueFinal.ToolTip = "Quantidade contada no inventário feito na data Final"
                ColEstoqueFinal.VisibleIndex = Visible
                Visible = Visible + 1

                ' Mostra coluna de Consumo descrição ajustada.
                ColConsumo.ToolTip = "Soma(Estoque Inicial + Compras + Entradas - Saidas - Contagem Manual) ou seja tudo que entrou, menos tudo qwue saiu, menos o que sobrou no periodo."
                ColConsumo.VisibleIndex = Visible
                Visible = Visible + 1


                ' Mostra coluna Consumo Valor
                ColValorConsumo.ToolTip = "Consumo Real x Preço de Custo"
                ColValorConsumo.VisibleIndex = Visible
                Visible = Visible + 1

                ' Mostra coluna Consumo pelo Sistema (vendas Cupom Fiscal)
                ColConsumoSistema.ToolTip = "Soma de todas as saidas de estoque por vendas diretas, composição ou produção"
                ColConsumoSistema.VisibleIndex = Visible
                Visible = Visible + 1

                ' Mostra coluna de Desvio
                ColDesvio.ToolTip = "Consumo Real - Consumo Teórico"
                ColDesvio.VisibleIndex = Visible
                Visible = Visible + 1

                ' Mostra coluna de Desvio Valor
                ColValorDesvio.ToolTip = "Qt.Desvio x Preço de Custo"
                ColValorDesvio.VisibleIndex = Visible
                Visible = Visible + 1

                ' Coloca as descrições corretas das colunas acima conforme solicitação 18292
                '-----------------------------------------------------------------------------------------
                If chkEntradaDetalhada.Checked = True Then 'Entrada Detalhada
                    ' Each of the four branches sets the Entrada Loja and Saida Loja captions and
                    ' tooltips and the Consumo tooltip, so those texts depend only on the two
                    ' detail boxes. When a detail box is off, the shop column takes the combined
                    ' caption (Entradas or Saidas), because the stock and almoxarifado amounts no
                    ' longer have columns of their own.
                    If chkSaidaDetalhada.Checked = True Then 'Saida Detalhada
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
                Else 'Entrada Detalhada

                    ' The entry side is combined here, so Entrada Loja is captioned Entradas; the
                    ' exit side still depends on the detailed-exit box.
                    If chkSaidaDetalhada.Checked = True Then 'Saida Detalhada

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
                '------------------------------------------------------------------------------------------



                If chkTotalizadoParcial.CheckState = CheckState.Checked Then
                    ' Clearing before adding keeps repeated layout runs from stacking duplicate
                    ' summary items. Each item sums the column found by that field name, and the
                    ' sums are shown in every group row, including the product level.
                    ' Currency-style fields (Compras, Valor Consumo, Valor Desvio) use two
                    ' decimals and quantities use three.
                    GridView2.GroupSummary.Clear()
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Compras", GridView2.Columns("Compras"), "{0:n2}")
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
                    ' With partial totals off, group rows show no sums at all.
                    GridView2.GroupSummary.Clear()
                End If

                ' Carrega Grid
                GridView2.OptionsView.ShowGroupedColumns = False
                ' RefreshData reapplies the new grouping and summaries. DoEvents lets the grid
                ' repaint before Finally hides the progress picture.
                GridView2.RefreshData()
                Application.DoEvents()
            End If
        Catch ex As Exception
            ' The error is shown to the user and also passed to MontaInsertErro with the same
            ' message; the UI state is restored in Finally either way.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Exports only when the grid has data rows. The file name joins a fixed prefix with
    ''' ArmazenaDataExporta and ArmazenaLojaExporta, so exports for the same date and shop share one
    ''' name. The Excel export receives the grid control, while the HTML and TXT exports receive the
    ''' view. Exceptions are discarded without a message.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            ' DataRowCount counts data rows only, not group rows, so a grid with no data rows
            ' shows the empty-list message instead of exporting.
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTAnaliseCMV" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same guard and file-name scheme as the Excel export, with an .html extension and the view as
    ''' the source.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTAnaliseCMV" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same guard and file-name scheme, with a .txt extension; the last two arguments are passed
    ''' through to ExportaRelatoriosTXT unchanged.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTAnaliseCMV" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' All loading and filtering happens in CarregaRelatorio; any exception from it is discarded
    ''' here.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkIntervaloCodigos_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkIntervaloCodigos.CheckedChanged
        Try
            ' The code range boxes can be edited only while this box is ticked. The KeyDown
            ' handlers check ReadOnly, so F7 and Enter do nothing while it is off.
            If chkIntervaloCodigos.CheckState = CheckState.Checked Then
                txtCodigoInicio.ReadOnly = False
                txtCodigoFim.ReadOnly = False
            Else
                txtCodigoInicio.ReadOnly = True
                txtCodigoFim.ReadOnly = True
                ' Unticking also resets both codes to Nullo, so a range typed earlier does not
                ' stay in the boxes once the option is off.
                txtCodigoInicio.Text = Nullo
                txtCodigoFim.Text = Nullo
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtCodigoInicio_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoInicio.KeyDown
        Try
            ' Acts only while the range is enabled, so the picker cannot fill a locked box.
            If txtCodigoInicio.ReadOnly = False Then
                Select Case e.KeyCode
                    Case Keys.F7 'Código
                        AbreCardapio()
                        ' If the picker returns nothing, CodigoCardapio is empty and the field
                        ' is left as it was.
                        If CodigoCardapio <> Nullo Then
                            txtCodigoInicio.Text = CodigoCardapio
                        End If
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the menu picker and passes the chosen code back to both KeyDown handlers through the
    ''' form field CodigoCardapio, read right after this call returns. Any exception leaves
    ''' CodigoCardapio as Nullo.
    ''' </summary>
    Private Sub AbreCardapio()
        Try
            ' Resetting first keeps a code picked on an earlier F7 from being reused by this call.
            CodigoCardapio = Nullo
            TelaCardapio(1, "Compras", True, TemWEB, "")
            ' CodigoCardapio is set only on a non-empty result, so it stays empty when the
            ' picker returns nothing.
            If ArmazenaCodigoCardapio <> "" Then
                CodigoCardapio = ArmazenaCodigoCardapio
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works like the start-code handler, plus Enter handling that moves the user on to the filter
    ''' button.
    ''' </summary>
    Private Sub txtCodigoFim_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoFim.KeyDown
        Try
            If txtCodigoFim.ReadOnly = False Then
                Select Case e.KeyCode
                    Case Keys.F7 'Código
                        AbreCardapio()
                        If CodigoCardapio <> Nullo Then
                            txtCodigoFim.Text = CodigoCardapio
                        End If
                End Select

                ' Enter moves focus to Filtrar only once an end code is filled in, so an empty end
                ' box keeps the focus. The start box has no Enter handling.
                Select Case e.KeyCode
                    Case Keys.Enter  ' Pressionado o ENTER
                        If txtCodigoFim.Text <> Nullo Then
                            btFiltrar.Focus()
                        End If
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    '################################################################################################################################    
    ' Evento quando clicar no GrupoSelect.
    '################################################################################################################################        
    Private Sub chkGrupoSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGrupoSelect.CheckedChanged
        Try
            If chkGrupoSelect.Checked = False Then
                GrdCtrlGrupo.DataSource = Nothing
                chkGrupoTodo.Checked = False
                chkGrupoTodo.Properties.ReadOnly = True
            Else
                ' Lists each distinct non-empty Grupo for the configured shop, counting plain
                ' products and composite ones marked Processado. Marcado is cast to a bit 0, so
                ' every row starts unticked. The shop number goes into the SQL text after passing
                ' through crtNumero.
                GridLoadModulo(UsarCLS.ConexaoDados, GrdCtrlGrupo, "SELECT DISTINCT [Grupo], CAST (0 as Bit) as [Marcado] FROM Estoque where (([Produto Composto] = 0) or ([Produto Composto] = 1 and [Processado] = 1)) and  [Grupo] <> '' and [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB)
                chkGrupoTodo.Properties.ReadOnly = False
                If GridViewGrupos.RowCount = 0 Then
                    MsgBox("Nenhum grupo encontrado !", 64, UsarCLS.paf_nome)
                    chkGrupoSelect.Checked = False
                    chkGrupoTodo.Checked = False
                    chkGrupoTodo.Properties.ReadOnly = True
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks or clears every listed group at once by passing the box state to GrupoTodo.
    ''' </summary>
    Private Sub chkGrupoTodo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGrupoTodo.CheckedChanged
        Try
            If chkGrupoTodo.Checked = True Then
                GrupoTodo(True)
            Else
                GrupoTodo(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GrupoTodo(ByVal Value As Boolean)
        Try
            Dim Index As Integer
            ' Writes Marcado on each data row by row handle 0 to DataRowCount - 1; on an empty
            ' list the range is 0 To -1 and the loop body never runs.
            For Index = 0 To GridViewGrupos.DataRowCount - 1
                GridViewGrupos.SetRowCellValue(Index, "Marcado", Value)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '################################################################################################################################    
    '################################################################################################################################    
    ' Evento quando clicar no SubgrupoSelect.
    '################################################################################################################################        
    Private Sub chkSubgrupoSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSubgrupoSelect.CheckedChanged
        Try
            If chkSubgrupoSelect.Checked = False Then
                GrdCtrlSubgrupo.DataSource = Nothing
                chkSubgrupoTodo.Checked = False
                chkSubgrupoTodo.Properties.ReadOnly = True
            Else
                ' Same filter as the group query, with the distinct non-empty Subgrupo values of
                ' the configured shop in place of Grupo.
                GridLoadModulo(UsarCLS.ConexaoDados, GrdCtrlSubgrupo, "SELECT DISTINCT [Subgrupo], CAST (0 as Bit) as [Marcado] FROM Estoque where (([Produto Composto] = 0) or ([Produto Composto] = 1 and [Processado] = 1)) and  [Subgrupo] <> '' and [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB)
                chkSubgrupoTodo.Properties.ReadOnly = False
                ' An empty result unticks chkSubgrupoSelect, which re-enters this handler and
                ' clears the list before the message returns.
                If GridViewSubgrupos.RowCount = 0 Then
                    MsgBox("Nenhum subgrupo encontrado !", 64, UsarCLS.paf_nome)
                    chkSubgrupoSelect.Checked = False
                    chkSubgrupoTodo.Checked = False
                    chkSubgrupoTodo.Properties.ReadOnly = True
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the box state straight to SubgrupoTodo, so ticking marks every subgroup and unticking
    ''' clears them all.
    ''' </summary>
    Private Sub chkSubgrupoTodo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSubgrupoTodo.CheckedChanged
        Try
            If chkSubgrupoTodo.Checked = True Then
                SubgrupoTodo(True)
            Else
                SubgrupoTodo(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SubgrupoTodo(ByVal Value As Boolean)
        Try
            Dim Index As Integer
            ' Same row-handle loop as GrupoTodo; an empty subgroup list leaves the loop with
            ' nothing to do.
            For Index = 0 To GridViewSubgrupos.DataRowCount - 1
                GridViewSubgrupos.SetRowCellValue(Index, "Marcado", Value)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '################################################################################################################################    
    '################################################################################################################################    
    ' Evento quando clicar no FornecedorSelect.
    '################################################################################################################################        
    Private Sub chkFornecedorSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFornecedorSelect.CheckedChanged
        ' Same pattern again for suppliers, with the list grid GrdCtrlFornecedor and the box
        ' chkFornecedorTodo.
        Try
            If chkFornecedorSelect.Checked = False Then
                GrdCtrlFornecedor.DataSource = Nothing
                chkFornecedorTodo.Checked = False
                chkFornecedorTodo.Properties.ReadOnly = True
            Else
                ' The conditions are written in a different order but select the same rows as the
                ' group and subgroup queries: non-empty Fornecedor, plain or processed composite
                ' products, and the configured shop.
                GridLoadModulo(UsarCLS.ConexaoDados, GrdCtrlFornecedor, "SELECT DISTINCT [Fornecedor], CAST (0 as Bit) as [Marcado] FROM Estoque Where[Fornecedor] <> '' And (([Produto Composto] = 0) Or ([Produto Composto] = 1 And [Processado] = 1)) And [Loja] = " & " " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB)
                chkFornecedorTodo.Properties.ReadOnly = False
                ' An empty supplier list unticks chkFornecedorSelect, and that unticking re-enters
                ' this handler to clear the grid and lock chkFornecedorTodo.
                If GridViewFornecedor.RowCount = 0 Then
                    MsgBox("Nenhum fornecedor encontrado !", 64, UsarCLS.paf_nome)
                    chkFornecedorSelect.Checked = False
                    chkFornecedorTodo.Checked = False
                    chkFornecedorTodo.Properties.ReadOnly = True
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the box state to FornecedorTodo, so the whole supplier list is ticked or cleared
    ''' together.
    ''' </summary>
    Private Sub chkFornecedorTodo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFornecedorTodo.CheckedChanged
        Try
            If chkFornecedorTodo.Checked = True Then
                FornecedorTodo(True)
            Else
                FornecedorTodo(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FornecedorTodo(ByVal Value As Boolean)
        Try
            Dim Index As Integer
            ' Same row-handle loop over the supplier list; each row's Marcado is set to the value
            ' given.
            For Index = 0 To GridViewFornecedor.DataRowCount - 1
                GridViewFornecedor.SetRowCellValue(Index, "Marcado", Value)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '################################################################################################################################
End Class
