' Builds a per-customer consumption report for a date range and the chosen stores, then lets the
' user drill down from a customer to that customer's receipts and from a receipt to its products.
' CarregaRelatorio validates the period, builds the store filter and the summing SQL, and loads it
' into GridControl2; CarregaCupons and CarregaProdutos then query the focused rows of GridView1
' and GridView7. The report's store filter (SelecaoLoja) and dates (arzDataUmRelatorio,
' arzDataDoisRelatorio) are kept in shared state, so the drill-down queries depend on
' CarregaRelatorio having run first. ConfiguraColuna regroups GridView1 by Tipo and, optionally,
' Bairro.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class FRM_RelatorioConsumoClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Store filter without the "C." alias, set by CarregaRelatorio and rewritten for the Produto
    ''' table by the drill-down queries, e.g. "(C.Loja = 1 OR C.Loja = 3)" becomes "(Loja = 1 OR
    ''' Loja = 3)" and then "(Produto.Loja = 1 OR Produto.Loja = 3)".
    ''' </summary>
    Dim SelecaoLoja As String

    ''' <summary>
    ''' If setup fails, PageLoad returns False and the form closes immediately instead of showing a
    ''' half-initialised screen.
    ''' </summary>
    Private Sub FRM_RelatorioConsumoClientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Me.PageLoad = True Then
                Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes. The error-context names are set first, so
    ''' any exception logged by MontaInsertErro carries this form's identity.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Consumo Clientes"
            UsarCLS.ExeProgramaErro = "TalraRel"
            Call LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor

            ' Date fields stay disabled while the store grid loads and are re-enabled once it has
            ' loaded.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            If Licenca_Multilojas = True Then
                Call CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            chkBairro.Checked = False
            ' Must be cleared before ConfiguraColuna, which exits at once while CarregandoTela is
            ' True.
            CarregandoTela = False
            ConfiguraColuna()
            ' Marks every store row with the current ArmazenaMarcado value and flips the flag, so
            ' the initial check state depends on that flag's value on entry.
            Call MarcandoGradeLoja()
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


    ''' <summary>
    ''' Resets both dates to today and clears the receipt and product grids and the filter inputs;
    ''' the customer grid (GridControl2) is not cleared here.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try

            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
            GridControl3.DataSource = Nothing
            GridControl1.DataSource = Nothing
            txtValorConsumo.Text = Nothing
            txtCodigo.Text = Nothing
            txtNomeProduto.Text = Nothing

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False on an invalid period, when no store is selected, or when loading fails;
    ''' returns True even when the query finds no rows.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        UsarCLS.RotinaErro = "CarregaRelatorio"
        Try
            Dim Comando As String
            Dim dtDataInicial As String
            Dim dtDataFinal As String
            Dim ContGrade As Integer

            ' An invalid period moves focus back to the start date and stops without querying.
            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = True Then
                Call LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            ' Both filters are reset so that a new run does not append to the previous run's store
            ' list.
            SelecaoLojaC = Nothing
            SelecaoLoja = Nothing

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            If Licenca_Multilojas = False Then

                ' Opens the parenthesis that is closed after the loop, so the single-store and
                ' multi-store paths end up in the same form.
                SelecaoLojaC = "(C.Loja = " & UsarCLS.ConfigLoja

                ' Export tag of the store code padded to two digits, e.g. store 5 gives "LJ05".
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")

            Else
                ' Stores 1 and 3 checked give SelecaoLojaC "(C.Loja = 1 OR C.Loja = 3" and
                ' ArmazenaLojaExporta "LJ01-03".
                For ContGrade = 0 To GridView5.DataRowCount - 1
                    ' Selection is read from the check column's display text, so only rows that
                    ' display exactly "Checked" count.
                    If GridView5.GetRowCellDisplayText(ContGrade, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " & GridView5.GetRowCellDisplayText(ContGrade, "Código Loja")

                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(ContGrade, "Código Loja")).ToString("00")

                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(ContGrade, "Código Loja")

                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(ContGrade, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' With no store checked, the user is warned and focus moves to the store grid.
            If SelecaoLojaC = "" Then
                Call MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' Closing the parenthesis keeps the OR chain grouped, so it is ANDed with the date
            ' conditions as a single unit.
            SelecaoLojaC = SelecaoLojaC & ")"

            ' The period is stored so the receipt drill-down uses this report's dates even if the
            ' user later edits the date fields.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' Export tag built from "DT", the start date without slashes, "a", and the end date
            ' without slashes.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            GridControl3.DataSource = Nothing
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")
            dtDataInicial = Formata_Data_Dados_ST(txtDataInicio.Text)
            dtDataFinal = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Sums Quantidade times Preço per customer and customer store. The LEFT OUTER JOIN on
            ' both code and store keeps sales whose customer has no Clientes row, with null
            ' customer fields. Every non-aggregated column must also appear in GROUP BY.
            Comando = " SELECT C.[Código Cliente], C.[Loja Cliente], SUM(C.Quantidade * C.Preço) AS 'Valor', Clientes.[Nome Cliente], Clientes.[Telefone], Clientes.[Última Visita], Clientes.Pontos, Clientes.Bairro, "
            Comando = Comando & " Clientes.Visitas, Clientes.Tipo "
            Comando = Comando & " FROM Produto C LEFT OUTER JOIN"
            Comando = Comando & " Clientes ON C.[Código Cliente] = Clientes.[Código Cliente] AND C."
            Comando = Comando & "[Loja Cliente] = Clientes.Loja"
            Comando = Comando & " WHERE "
            Comando = Comando & " C.[Data Caixa] >= " & dtDataInicial & " AND C.[Data Caixa] <= " & dtDataFinal & " AND " & SelecaoLojaC
            ' An optional product code limits the summed value to that product's sales.
            If Not txtCodigo.Text = "" Then
                Comando = Comando & " AND C.[Código Produto]= " & UsarCLS.Formata_Numerico_Dados(txtCodigo.Text)
            End If

            Comando = Comando & " GROUP BY C.[Código Cliente], Clientes.[Nome Cliente], Clientes.[Telefone], Clientes.[Última Visita], Clientes.Pontos, Clientes.Visitas, C.[Loja Cliente], Clientes.Tipo, Clientes.Bairro"

            ' The minimum consumption value is applied as a grid filter on the summed Valor column
            ' rather than in SQL. For example, typing 100 gives the filter "[Valor]>=100".
            ' Clearing the filter first removes the previous run's threshold.
            GridView1.ClearColumnsFilter()
            If Not txtValorConsumo.Text = "" Then
                GridView1.Columns("Valor").FilterInfo = _
                          New ColumnFilterInfo(ColumnFilterType.Custom, Nothing, "[Valor]>=" & UsarCLS.Formata_Numerico_Dados(txtValorConsumo.Text), "")
            End If

            ' Writes the generated command text to a text file before it runs.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, Comando, UsarCLS.TemWEB) = True Then
                Call MontaMsgBox("Erro ao carregar a Grade !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            PbAguarde.Visible = False

            ' This count is taken from GridView1 after the Valor column filter, so rows hidden by
            ' the threshold also lead to the "no records" message.
            If GridView1.DataRowCount = 0 Then
                Call MontaMsgBox("Nenhum registro encontrado !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape clears the fields and closes the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
                e.Handled = False : Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            Call LimpaTxtTela()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps every group expanded after a regroup so customer rows stay visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Down or Up moves the focus first and then loads receipts for the newly focused customer;
    ''' Enter reloads receipts for the current row. On an empty grid, any key only shows a message.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If GridView1.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome) : Exit Sub
            End If
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
                If e.KeyCode = Keys.Down Then GridView1.MoveNext() : e.Handled = True
                If e.KeyCode = Keys.Up Then GridView1.MovePrev() : e.Handled = True
                Call CarregaCupons()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Lists the focused customer's receipts within the stored period and store filter, one row per
    ''' receipt number, date and store with its total. The product grid is cleared too, so it does
    ''' not show products from a different receipt.
    ''' </summary>
    Private Sub CarregaCupons()

        UsarCLS.RotinaErro = "CarregaCupons"
        Try

            Dim Comando As String

            GridControl3.DataSource = Nothing
            GridControl1.DataSource = Nothing

            ' Guards against repeated replacement: without the InStr check, a second call would
            ' turn "Produto.Loja" into "Produto.Produto.Loja".
            If InStr(SelecaoLoja, "Produto.Loja") = 0 Then
                SelecaoLoja = Replace(SelecaoLoja, "Loja", "Produto.Loja")
            End If

            Comando = "SELECT [Loja], [Nº Cupom], [Data Caixa], SUM(Quantidade * Preço) 'Valor Total' FROM [Produto] "
            ' Customer code and customer store come from the display text of GridView1's focused
            ' row.
            Comando = Comando & " WHERE [Código Cliente] = " & Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Cliente"))
            Comando = Comando & " AND [Loja Cliente] = " & Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja Cliente"))
            Comando = Comando & " AND [Data Caixa] >= " & Formata_Data_Dados_ST(arzDataUmRelatorio) & " "
            Comando = Comando & " AND [Data Caixa] <= " & Formata_Data_Dados_ST(arzDataDoisRelatorio) & " "
            If Not SelecaoLoja = "" Then
                Comando = Comando & " AND " & SelecaoLoja
            End If
            ' Applies the same product filter as the main report, so receipt totals match the
            ' customer's summed value.
            If Not txtCodigo.Text = "" Then
                Comando = Comando & " AND [Código Produto] = " & UsarCLS.Formata_Numerico_Dados(txtCodigo.Text)
            End If

            Comando = Comando & " GROUP BY [Nº Cupom], [Data Caixa], [Loja] "

            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl3, Comando, UsarCLS.TemWEB) = True Then
                Call MontaMsgBox("Erro ao carregar a grade de cupons !", 3, UsarCLS.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the products of the receipt focused in GridView7, or warns when that grid is empty.
    ''' </summary>
    Private Sub GridView7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView7.Click
        Try
            If GridView7.DataRowCount > 0 Then
                Call CarregaProdutos()
            Else
                Call MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lists the products on one receipt for the focused customer, summing quantity and value per
    ''' product. Both date bounds equal the receipt's Data Caixa. Unlike the other two queries,
    ''' txtCodigo is not applied here, so every product on the receipt is listed.
    ''' </summary>
    Private Sub CarregaProdutos()

        UsarCLS.RotinaErro = "CarregaProdutos"
        Try

            Dim Comando As String

            GridControl1.DataSource = Nothing

            If InStr(SelecaoLoja, "Produto.Loja") = 0 Then
                SelecaoLoja = Replace(SelecaoLoja, "Loja", "Produto.Loja")
            End If

            Comando = "SELECT [Código Produto], [Nome Produto], SUM(Quantidade) 'Quantidade', SUM(Quantidade * Preço) 'Valor' FROM [Produto] "
            ' Receipt number, store and date are read from GridView7's focused row; the customer
            ' is read from GridView1's focused row, so both focuses must point to matching rows.
            Comando = Comando & " WHERE [Nº Cupom]= " & UsarCLS.Formata_Numerico_Dados(GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, "Nº Cupom"))
            Comando = Comando & " AND [Loja] = " & UsarCLS.Formata_Numerico_Dados(GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, "Loja"))
            Comando = Comando & " AND [Código Cliente] = " & UsarCLS.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Cliente"))
            Comando = Comando & " AND [Loja Cliente] = " & UsarCLS.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja Cliente"))

            Comando = Comando & " AND [Data Caixa] >= " & Formata_Data_Dados_ST(GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, "Data Caixa")) & " "
            Comando = Comando & " AND [Data Caixa] <= " & Formata_Data_Dados_ST(GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, "Data Caixa")) & " "

            Comando = Comando & " GROUP BY [Código Produto], [Nome Produto] "

            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Comando, UsarCLS.TemWEB) = True Then
                Call MontaMsgBox("Erro ao carregar a grade de produtos !", 3, UsarCLS.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A click on a customer row loads that customer's receipts.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            If GridView1.DataRowCount > 0 Then
                Call CarregaCupons()
            Else
                Call MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The handler removes itself, so the focus moves to the start date only on the first paint,
    ''' once the form is visible.
    ''' </summary>
    Private Sub FRM_RelatorioConsumoClientes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioConsumoClientes_Paint
            Call LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call MarcandoGradeLoja()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets every store row's Marcar cell to ArmazenaMarcado and then inverts the flag, so the
    ''' button alternates between checking and unchecking everything. For example, with True, all
    ''' rows are checked, the caption becomes "Desmarca Todas" and the flag becomes False for the
    ''' next click.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try

            Dim ContGrade As Integer

            For ContGrade = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(ContGrade, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call CarregaCupons()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right-click toggles between collapsing and expanding all store groups; ArmazenaExpandeLoja
    ''' remembers which state comes next.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' F2 opens the menu lookup. The shared code is emptied beforehand, so an empty value
    ''' afterwards means nothing was chosen and the fields stay unchanged.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                ArmazenaCodigoCardapio = ""
                TelaCardapio(1, "Cardápio", True, UsarCLS.TemWEB, "")

                If Not ArmazenaCodigoCardapio = "" Then
                    txtCodigo.Text = ArmazenaCodigoCardapio
                    txtNomeProduto.Text = ArmazenaProdutoCardapio
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkBairro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBairro.CheckedChanged
        Try
            Call ConfiguraColuna()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds GridView1's grouping: always by Tipo, then by Bairro when chkBairro is checked,
    ''' with a group sum of Valor. cont tracks the group level and ordem tracks the visible column
    ''' position. With Bairro checked, Tipo is at level 0 and Bairro at level 1, and the visible
    ''' columns run Cod 0, Cliente 1, Telefone 2, Valor 3, Visitas 4, Pontos 5.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            Dim cont As Integer
            Dim ordem As Integer
            Dim total As Integer
            Dim ContGrade As Integer

            If CarregandoTela = True Then Exit Sub

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            ' Existing groups and summaries are cleared first, so unchecking Bairro removes its
            ' grouping level and its sum.
            GridView1.ClearGrouping()
            GridView1.GroupSummary.Clear()


            total = 0
            If Licenca_Multilojas = True Then
                For ContGrade = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(ContGrade, "Marcar") = "Checked" Then
                        total = total + 1
                    End If
                Next
            End If

            cont = 0
            ordem = 0

            ' The column is made visible just long enough to group it and then hidden; grouping
            ' still applies while it is hidden.
            ColTipo.Visible = True
            ColTipo.GroupIndex = cont
            ColTipo.Group()
            ColTipo.Visible = False
            cont = cont + 1

            If chkBairro.Checked = True Then

                ColBairro.Visible = True
                ColBairro.GroupIndex = cont
                ColBairro.Group()
                ColBairro.Visible = False
                cont = cont + 1

                ' Adds a per-group total of Valor formatted with two decimals, only when grouping
                ' by Bairro.
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView1.Columns("Valor"), "{0:n2}")
            Else
                ColBairro.Visible = False
            End If

            ColCod.VisibleIndex = ordem
            ordem = ordem + 1
            ColCliente.VisibleIndex = ordem
            ordem = ordem + 1
            ColTelefone.VisibleIndex = ordem
            ordem = ordem + 1
            ColValorConsumo.VisibleIndex = ordem
            ordem = ordem + 1

            ColLoja.Visible = False

            ColVisitas.VisibleIndex = ordem
            ordem = ordem + 1
            ColPontos.VisibleIndex = ordem
            ordem = ordem + 1

            ' Grouped columns are not repeated as data columns.
            GridView1.OptionsView.ShowGroupedColumns = False
            GridView1.RefreshData()
            GridView1.BestFitColumns()

            Application.DoEvents()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Prints the report on screen.
    ''' </summary>
    Private Sub PbMenuImprimeProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProduto.Click
        Try
            Call PrintRelatorioFRM1()
        Catch ex As Exception
        End Try
    End Sub



End Class
