' Shows a report of courtesy or signed sales and the product lines behind each sale, filtered on
' Produto.Cortesia when TipoRelatorio is "CORTESIAS" and on Produto.Pendura otherwise. Clicking or
' pressing Enter on a GridView1 row calls CarregaProdutos, which builds a SQL query from the
' focused row's cells and binds the result into GridControl1. CarregaTodosProdutos instead builds
' a store filter from the rows marked in GridView5. The ChkTotalizado, chkDetalhado, ChkEmAberto
' and chkCreditos checkboxes change one another through their CheckedChanged handlers, then call
' AjustaFiltros, and AtualizaColunas regroups GridView1. Form fields such as SelecaoLojas,
' SelecaoLojasC, MarcarTodos and ExpandirLojas carry state between these handlers.
Option Strict Off
Option Explicit On 

Imports System.Data.SqlClient
Imports SegurancaSelleRio.FuncoesSeguranca
Imports DevExpress.XtraGrid.Views

Partial Public Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes the form from the menu picture; any exception is swallowed, as in the other event
    ''' handlers here.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape anywhere on the form closes it through the same CloseFRM path as the menu; e.Handled
    ''' is left False.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared close routine for the menu click and the Escape key.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Re-expands every group after the user changes grouping, so detail rows stay visible without
    ''' manual expanding.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on a report row loads that row's products, the same as a mouse click on the row.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then CarregaProdutos(True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Detaching the data source and pumping messages lets the product grid repaint empty before a
    ''' possibly slow query runs.
    ''' </summary>
    Private Sub ClearProdutos()
        Try
            GridControl1.DataSource = Nothing
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the query built from the focused GridView1 row ran and GridControl1
    ''' was filled; every early exit leaves it False.
    ''' </summary>
    Private Function CarregaProdutos(ByVal Atendente As Boolean) As Boolean
        CarregaProdutos = False

        UsarCLS.RotinaErro = "CarregaProdutos"
        Try
            ' And binds tighter than Or, so this reads (chkCreditos Or (ASSINADAS And
            ' ChkEmAberto)) And Not chkDetalhado. For example, with chkCreditos checked and
            ' chkDetalhado unchecked, no products load; checking chkDetalhado lets the load go on.
            If (chkCreditos.Checked Or TipoRelatorio = "ASSINADAS" And ChkEmAberto.Checked) And chkDetalhado.Checked = False Then
                Exit Function
            End If

            ' An empty report grid has no row to take filter values from.
            If GridView1.DataRowCount <= 0 Then
                Exit Function
            End If

            ' Negative handles are group rows or no row at all, and those have no client or cupom
            ' cells to read.
            If GridView1.FocusedRowHandle < 0 Then Exit Function

            ClearProdutos()

            Me.Cursor = Cursors.WaitCursor

            ' Qualifies the shared store filter with the Produto table name. The InStr check stops
            ' a second call from turning "Produto.Loja" into "Produto.Produto.Loja"; for example,
            ' "(Loja = 3" becomes "(Produto.Loja = 3" only once.
            If InStr(SelecaoLojas, "Produto.Loja") = 0 Then
                SelecaoLojas = Replace(SelecaoLojas, "Loja", "Produto.Loja")
            End If

            Dim DataInicio As String
            Dim DataFim As String
            Dim SQL As String

            ' Totalized mode takes the date range from the two text boxes and filters by the row's
            ' client, and the two group summaries add up. Otherwise the query is limited to the
            ' row's own cupom and day, and the summaries are turned off.
            If ChkTotalizado.Checked Then
                GridView2.GroupSummary.Item(0).SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.GroupSummary.Item(1).SummaryType = DevExpress.Data.SummaryItemType.Sum

                DataInicio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text)
                DataFim = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text)

                ' Joins Produto to Clientes on both client code and client store. It groups by
                ' client, product, date and cupom, so Quantidade and Valor are sums per product
                ' per cupom.
                SQL = "SELECT C.[Tipo], CAST(C.[Código Cliente] AS NVARCHAR) + ' - ' + C.[Nome Cliente] 'Cliente', "
                SQL += "P.[Código Produto], P.[Nome Produto], SUM(P.Quantidade) 'Quantidade', SUM(P.Quantidade * P.Preço) 'Valor' , P.[Data Caixa], P.[Nº Cupom] "
                SQL += "FROM [Produto] P INNER JOIN "
                SQL += "Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.Loja "
                ' Each filter value is the focused row's display text, passed through
                ' Formata_Numerico_Dados before it is concatenated into the statement.
                SQL += "WHERE P.[Código Cliente] = " & FuncoesDados.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Cliente"))
                SQL += " AND P.[Loja Cliente] = " & FuncoesDados.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja Cliente"))
                SQL += " AND P.[Loja] = " & FuncoesDados.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja"))
                SQL += " AND P.Composição = 0 "

                ' Only the exact text "CORTESIAS" selects Cortesia = 1; any other TipoRelatorio
                ' value selects Pendura = 1.
                If TipoRelatorio = "CORTESIAS" Then
                    SQL += "AND P.Cortesia = 1 "
                Else
                    SQL += "AND P.Pendura = 1 "
                End If

                ' The formatted dates are inserted as they are, with no added quotes, so
                ' Formata_Data_Dados_ST must return a complete SQL literal.
                SQL += "AND P.[Data Caixa] >= " & DataInicio & " AND P.[Data Caixa] <= " & DataFim

                SQL += " GROUP BY C.[Tipo], C.[Código Cliente], C.[Nome Cliente], P.[Código Produto], P.[Nome Produto], P.[Data Caixa], P.[Nº Cupom]"
            Else
                GridView2.GroupSummary.Item(0).SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.GroupSummary.Item(1).SummaryType = DevExpress.Data.SummaryItemType.None

                ' Both bounds come from the same row's Data Caixa, so the range covers just that
                ' one day.
                DataInicio = FuncoesDados.Formata_Data_Dados_ST(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Data Caixa"))
                DataFim = FuncoesDados.Formata_Data_Dados_ST(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Data Caixa"))

                SQL = "SELECT C.[Tipo], CAST(C.[Código Cliente] AS NVARCHAR) + ' - ' + C.[Nome Cliente] 'Cliente', "
                SQL += "P.[Código Produto], P.[Nome Produto], SUM(P.Quantidade) 'Quantidade', SUM(P.Quantidade * P.Preço) 'Valor' , P.[Data Caixa], P.[Nº Cupom] "
                SQL += "FROM [Produto] P INNER JOIN "
                SQL += "Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.Loja "
                ' The detailed path keys on the cupom number instead of the client code, so it
                ' returns only the lines of that one sale.
                SQL += "WHERE P.[Nº Cupom] = " & FuncoesDados.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Cupom"))
                SQL += " AND P.[Loja Cliente] = " & FuncoesDados.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja Cliente"))
                SQL += " AND P.[Loja] = " & FuncoesDados.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja"))
                SQL += " AND Composição = 0 "

                If TipoRelatorio = "CORTESIAS" Then
                    SQL += "AND Cortesia = 1 "
                Else
                    SQL += "AND Pendura = 1 "
                End If

                SQL += "AND P.[Data Caixa] >= " & DataInicio & " AND P.[Data Caixa] <= " & DataFim
                SQL += " GROUP BY C.[Tipo], C.[Código Cliente], C.[Nome Cliente], P.[Código Produto], P.[Nome Produto], P.[Data Caixa], P.[Nº Cupom]"
            End If

            ' The final SQL text is written to a local text file before it is executed.
            UsarCLS.GravaArquivoTexto("C:\Ms\SelleRioNet\Comando.txt", SQL)

            ' CarregaGridTotalLocal runs the query and binds the result to GridControl1. A False
            ' return shows an error message and leaves the function result False.
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, SQL, UsarCLS.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os produtos!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            CarregaProdutos = True

        Catch ex As Exception
            ' Errors are shown and also logged. The Finally block restores the cursor on every
            ' exit, including the early Exit Function paths.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Loads product lines for all clients in the chosen stores and date range, rather than for one
    ''' report row. It returns False when no store is chosen or the load fails.
    ''' </summary>
    Private Function CarregaTodosProdutos() As Boolean

        CarregaTodosProdutos = False

        UsarCLS.RotinaErro = "CarregaTodosProdutos"

        Dim DataInicio As String, DataFim As String, SQL As String

        Try

            ClearProdutos()

            ' Both filters are reset on each call so stores from an earlier run do not build up.
            SelecaoLojasC = ""
            SelecaoLojas = ""

            ' Without the multi-store license, only the configured store is used. Otherwise the
            ' loop collects each store ticked in GridView5.
            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(C.Loja = " & UsarCLS.ConfigLoja
                SelecaoLojas = "(Loja = " & UsarCLS.ConfigLoja
            Else
                For i As Integer = 0 To GridView5.DataRowCount - 1

                    ' The tick state is compared as display text, so a row counts only when its
                    ' "Marcar" cell shows "Checked".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            ' With stores 1 and 4 ticked, the loop builds "(C.Loja = 1 or C.Loja =
                            ' 4".
                            SelecaoLojasC = "(C.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' When nothing is ticked, the user is asked to choose a store and focus moves to the
            ' store grid.
            If SelecaoLojasC = "" Then
                FuncoesDados.MontaMsgBox("Escolha uma loja !", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closes the parenthesis, then rewrites the alias so the filter applies to Produto.
            ' For example, "(C.Loja = 1 or C.Loja = 4" becomes "(P.Loja = 1 or P.Loja = 4)".
            ' Replace changes every "C." substring in the text.
            SelecaoLojasC = SelecaoLojasC & ")"
            SelecaoLojasC = Replace(SelecaoLojasC, "C.", "P.")

            ' All-store results are always summed per group, the same as totalized mode in
            ' CarregaProdutos.
            GridView2.GroupSummary.Item(0).SummaryType = DevExpress.Data.SummaryItemType.Sum
            GridView2.GroupSummary.Item(1).SummaryType = DevExpress.Data.SummaryItemType.Sum

            DataInicio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text)
            DataFim = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text)

            SQL = "SELECT C.[Tipo], CAST(C.[Código Cliente] AS NVARCHAR) + ' - ' + C.[Nome Cliente] 'Cliente', "
            SQL += "P.[Código Produto], P.[Nome Produto], SUM(P.Quantidade) 'Quantidade', SUM(P.Quantidade * P.Preço) 'Valor' , P.[Data Caixa], P.[Nº Cupom] "
            SQL += "FROM [Produto] P INNER JOIN "
            SQL += "Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.Loja "
            SQL += "WHERE " & SelecaoLojasC
            SQL += " AND P.Composição = 0 "
            If Me.TipoRelatorio = "CORTESIAS" Then
                SQL += "AND P.Cortesia = 1 "
            Else
                SQL += "AND P.Pendura = 1 "
            End If
            ' The date range comes from the text boxes, formatted the same way as in
            ' CarregaProdutos.
            SQL += "AND P.[Data Caixa] >= " & DataInicio & " AND P.[Data Caixa] <= " & DataFim
            SQL += " GROUP BY C.[Tipo], C.[Código Cliente], C.[Nome Cliente], P.[Código Produto], P.[Nome Produto], P.[Data Caixa], P.[Nº Cupom]"

            UsarCLS.GravaArquivoTexto("C:\Ms\SelleRioNet\Comando.txt", SQL)

            ' Same bind-and-report step as in CarregaProdutos.
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, SQL, UsarCLS.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os produtos!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            CarregaTodosProdutos = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A mouse click on a report row loads its products; CarregaProdutos checks the focused handle
    ''' again itself.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            If GridView1.DataRowCount > 0 Then
                CarregaProdutos(True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps every product group expanded after grouping changes.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The filter button rebuilds the main report through CarregaRelatorio.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps every store group expanded after grouping changes.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The handler removes itself, so focus moves to the start date only on the first paint and not
    ''' on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioCortesiasAssinadas_Paint(sender As Object, e As Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioCortesiasAssinadas_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickGridMarcado()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the current MarcarTodos value into every store row, then flips the flag and the
    ''' button caption. For example, when MarcarTodos is True, all rows are ticked, the caption
    ''' becomes "Desmarca Todas" and the next click unticks them all.
    ''' </summary>
    Private Sub ClickGridMarcado()
        Try
            For i As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                MarcarTodos = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused row's products with the argument False. This handler has no Handles
    ''' clause, so it runs only if it is wired up elsewhere.
    ''' </summary>
    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            CarregaProdutos(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right-click toggles between collapsing and expanding all store groups. ExpandirLojas
    ''' records which state was applied last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the totalized mode clears GridView1 column filters. It unticks "em aberto" when
    ''' neither detailed nor totalized mode is on, then reapplies filters and rebuilds the grouping
    ''' and columns.
    ''' </summary>
    Private Sub ChkTotalizado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkTotalizado.CheckedChanged
        Try
            GridView1.ClearColumnsFilter()

            If chkDetalhado.Checked = False AndAlso ChkTotalizado.Checked = False Then
                ChkEmAberto.Checked = False
            End If

            AjustaFiltros()
            AtualizaColunas()
        Catch ex As Exception

        Finally
            GridView1.OptionsView.ShowFilterPanel = False
        End Try
    End Sub

    Private Sub ChkEmAberto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkEmAberto.CheckedChanged
        Try
            ' For signed sales in detailed mode, "em aberto" and chkCreditos exclude each other.
            ' Unticking chkCreditos here raises its own CheckedChanged handler.
            If (TipoRelatorio = "ASSINADAS") Then
                If chkDetalhado.Checked Then
                    If ChkEmAberto.Checked Then chkCreditos.Checked = False
                Else
                    ' In summary mode, ticking "em aberto" with neither credits nor totalized mode
                    ' forces totalized mode on. The ChkTotalizado handler then calls AjustaFiltros
                    ' and AtualizaColunas, so this handler exits instead of calling AjustaFiltros
                    ' a second time.
                    If ChkEmAberto.Checked AndAlso chkCreditos.Checked = False AndAlso ChkTotalizado.Checked = False Then
                        ChkTotalizado.Checked = True
                        Exit Sub
                    End If
                End If
            End If

            AjustaFiltros()
        Catch ex As Exception

        Finally
            GridView1.OptionsView.ShowFilterPanel = False
        End Try
    End Sub

    Private Sub chkCreditos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCreditos.CheckedChanged
        Try
            GridView1.ClearColumnsFilter()

            ' In detailed mode, ticking credits unticks "em aberto", which raises that checkbox's
            ' handler as well.
            If chkDetalhado.Checked AndAlso chkCreditos.Checked = True Then
                ChkEmAberto.Checked = False
            End If

            AjustaFiltros()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Detaches both grids, then rebuilds GridView1 grouping and column order. GrXX counts group
    ''' levels and colXX counts visible column positions. A grouping column is made visible, grouped
    ''' and then hidden again, so it appears only as a group header.
    ''' </summary>
    Private Sub AtualizaColunas()
        Try
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing

            Dim GrXX As Integer = 0
            Dim colXX As Integer = 0

            ' Totalized with multi-store and not detailed: the groups are Loja 0 and Tipo 1, and
            ' the columns are LojaCliente 0, CodigoCliente 1, Cliente 2, CodExterno 3, Telefone 4,
            ' ValorTotal 5. In detailed mode, Cliente becomes group 2 and Movimento takes position
            ' 4, before ValorTotal.
            If ChkTotalizado.Checked = True Then
                ' Existing grouping is cleared first so the new group indices start from 0.
                GridView1.ClearGrouping()

                ColCupom.Visible = False
                ColData.Visible = False

                ColTelefone.Visible = True
                If Licenca_Multilojas Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = GrXX
                    ColLoja.Group()
                    ColLoja.Visible = False
                    GrXX += 1
                Else
                    ColLoja.Visible = False
                End If

                ColTipo.Visible = True
                ColTipo.GroupIndex = GrXX
                ColTipo.Group()
                ColTipo.Visible = False
                GrXX += 1

                ColLojaCliente.VisibleIndex = colXX
                colXX += 1

                ColCodigoCliente.VisibleIndex = colXX
                colXX += 1

                If chkDetalhado.Checked Then
                    ColCliente.Visible = True
                    ColCliente.GroupIndex = GrXX
                    ColCliente.Group()
                    ColCliente.Visible = False
                    GrXX += 1
                Else
                    ColCliente.VisibleIndex = colXX
                    colXX += 1
                End If
                ColCodExterno.VisibleIndex = colXX
                colXX += 1

                ColTelefone.VisibleIndex = colXX
                colXX += 1
                If chkDetalhado.Checked Then
                    ColMovimento.Visible = True
                    ColMovimento.VisibleIndex = colXX
                    colXX += 1
                Else
                    ColMovimento.Visible = False
                End If
                ColValorTotal.VisibleIndex = colXX
                colXX += 1

                GridView1.RefreshData()

            Else
                ' Non-totalized layout: Cliente is always a group level, the Cupom and Data
                ' columns are shown and Telefone is hidden.
                GridView1.ClearGrouping()

                ColCupom.Visible = True
                ColData.Visible = True
                ColTelefone.Visible = False

                If Licenca_Multilojas Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = GrXX
                    ColLoja.Group()
                    ColLoja.Visible = False
                    GrXX += 1
                Else
                    ColLoja.Visible = False
                End If

                ColTipo.Visible = True
                ColTipo.GroupIndex = GrXX
                ColTipo.Group()
                ColTipo.Visible = False
                GrXX += 1

                ColCliente.Visible = True
                ColCliente.GroupIndex = GrXX
                ColCliente.Group()
                ColCliente.Visible = False
                GrXX += 1


                ColLojaCliente.VisibleIndex = colXX
                colXX += 1

                ColCodigoCliente.VisibleIndex = colXX
                colXX += 1

                ColCodExterno.VisibleIndex = colXX
                colXX += 1


                ColCupom.VisibleIndex = colXX
                colXX += 1

                ColData.VisibleIndex = colXX
                colXX += 1
                If chkDetalhado.Checked Then
                    ColMovimento.Visible = True
                    ColMovimento.VisibleIndex = colXX
                    colXX += 1
                Else
                    ColMovimento.Visible = False
                End If
                ColValorTotal.VisibleIndex = colXX
                colXX += 1

                GridView1.RefreshData()
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuImprimeCortesiaAssinada_Click(sender As System.Object, e As System.EventArgs) Handles PbMenuImprimeCortesiaAssinada.Click
        Try
            PrintCortesiaAssinada80Col()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Previews GridControl2 as a printable report, titled by TipoRelatorio and dated from the two
    ''' text boxes. It refuses when GridView1 has no rows and returns True only after the preview
    ''' closes without error.
    ''' </summary>
    Private Function PrintCortesiaAssinada80Col() As Boolean
        PrintCortesiaAssinada80Col = False
        Try
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim RelatoriosTodos As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            RelatoriosTodos.Component = GridControl2
            If TipoRelatorio = "CORTESIAS" Then
                FuncoesDados.TituloRelatorio = "Listagem de Cortesias"
            Else
                FuncoesDados.TituloRelatorio = "Listagem de Assinadas"
            End If
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            ' The title, dates and Figura are stored on FuncoesDados before CreateDocument, which
            ' is when the attached header handler is raised.
            AddHandler RelatoriosTodos.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] is filled with the current page number and [Pages #] with the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")

            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim PageHeaderFooter1 As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)
            FuncoesDados.Figura = PictureBox1.Image

            Dim pg As DevExpress.XtraPrinting.BrickGraphics
            RelatoriosTodos.PageHeaderFooter = PageHeaderFooter1
            RelatoriosTodos.Margins.Bottom = 70
            RelatoriosTodos.Margins.Top = 100
            ' CreateDocument builds the pages and ShowPreviewDialog blocks until the preview
            ' closes. After that, the printing system and the link are disposed.
            RelatoriosTodos.CreateDocument()
            RelatoriosTodos.ShowPreviewDialog()
            RelatoriosTodos.PrintingSystem.Dispose()
            RelatoriosTodos.Dispose()

            PrintCortesiaAssinada80Col = True
        Catch exON As Exception
            UsarCLS.MontaMsgErro(exON.Message, True)
            UsarCLS.MontaInsertErro(exON.Message)
        Finally
            ' The cursor is restored even when building or previewing the report throws.
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The products menu item prints through PrintProdutos; any exception is swallowed.
    ''' </summary>
    Private Sub PbMenuImprimeProdutos_Click(sender As System.Object, e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            PrintProdutos()
        Catch ex As Exception

        End Try
    End Sub

End Class
