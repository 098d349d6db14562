' Reports stock transfers between stores over a date range, summed per product. The user picks the
' dates and, with the multistore license, ticks stores in the store grid, then ticks the fields
' the report is broken down by. The filter button turns those same checkboxes into the SELECT and
' GROUP BY lists of one SUM query and loads the result into GridControl1. ConfiguraColuna uses the
' checkboxes to set the grid's grouping and column order, and it is rerun whenever one of them
' changes. Filtrar also fills shared fields (store selection, date and store tags) that printing
' and the three exports reuse for titles and file names.
Partial Public Class FRM_Relatorio_Transferencia_Estoque_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs PageLoad when the form opens; a False result, which means an exception during setup,
    ''' closes the form at once.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prepares the form in order: error context, today's dates, the store grid, the default
    ''' checkboxes, the stores marked through MarcandoGradeLoja, and finally the grid layout.
    ''' Returns True only if every step runs without an exception. The Finally block clears
    ''' CarregandoTela even on failure, so later checkbox changes still rebuild the grid.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Ok As Boolean = False
        ' These values are stored on UsarCLS so that MontaMsgErro and MontaInsertErro can report
        ' where a later exception came from.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Transferencia de Estoque entre Lojas"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the defaults are applied and are enabled again
            ' near the end.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multistore license the store panel is hidden, and Filtrar then filters
            ' on the configured store only.
            If Licenca_Multilojas = True Then
                Call CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            ' The defaults turn on origin, destination, date, transfer code and unit price, and
            ' leave operator, group, subgroup and both group totals off. Each change of state
            ' raises chkLoja_CheckedChanged, which only rebuilds the layout if CarregandoTela is
            ' already False.
            chkOrigem.Checked = True
            chkDestino.Checked = True
            chkData.Checked = True
            chkOperador.Checked = False
            chkTransferencia.Checked = True
            chkGrupo.Checked = False
            chkSubgrupo.Checked = False
            chkPrecoUn.Checked = True
            chkTotalizadorQtde.Checked = False
            chkTotalizadorValor.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' MarcandoGradeLoja writes ArmazenaMarcado into every store row and then inverts it.
            ' The flag's value on entry therefore decides whether the stores start marked, and the
            ' button caption follows it.
            Call MarcandoGradeLoja()
            ' Cleared just before ConfiguraColuna so that the call really lays out the grid
            ' instead of returning at once.
            CarregandoTela = False
            ConfiguraColuna()
            Me.Cursor = Cursors.Default

            Ok = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            CarregandoTela = False
        End Try

        Return (Ok)
    End Function
    ''' <summary>
    ''' The round trip through ToShortDateString and CDate drops the time of day, so both dates are
    ''' today at midnight.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Checks the period, builds the store filter and export tags, assembles a grouped SQL
    ''' statement from the checkboxes and loads it into GridControl1. Returns False on an invalid
    ''' period, when no store is chosen, when the grid fails to load, or on an exception. It returns
    ''' True otherwise, including when no rows are found.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Ok As Boolean = False, Cmdselect As String, DtFim As String, DtInicio As String
        Dim i As Integer
        UsarCLS.RotinaErro = "Filtrar"
        Try
            ' Leaving here keeps Ok False; the Finally block still hides the wait image and resets
            ' the cursor.
            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                txtDataInicio.Focus()
                Exit Function
            End If

            ' Both selection strings are reset so stores chosen in an earlier run don't carry
            ' over.
            SelecaoLoja = ""
            SelecaoLojaC = ""
            Cursor = Cursors.WaitCursor

            ' SelecaoLojaC becomes an OR chain on the T alias, opened with "(" here and closed
            ' after the loop. ArmazenaLojaExporta lists the same stores as two-digit codes. For
            ' stores 1, 3 and 12 marked, they become "(T.Loja = 1 OR T.Loja = 3 OR T.Loja = 12"
            ' and "LJ01-03-12".
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(T.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                For i = 0 To GridView5.DataRowCount - 1
                    ' The check column is compared by its display text, so a row counts as marked
                    ' only when it renders as "Checked".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(T.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR T.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next i
            End If

            ' If no store is marked the string stays empty, so the user is warned and focus moves
            ' to the store grid.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja!", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            ' Closing the parenthesis keeps the OR chain as a single condition next to the ANDed
            ' date and flag tests in the WHERE clause.
            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The export tag is "DT", the start date without slashes, "a", then the end date
            ' without slashes; the export handlers append it to file names.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' SelecaoLoja holds the same store condition with the T. alias removed.
            SelecaoLoja = Replace(SelecaoLojaC, "T.", "")

            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ' Formata_Data_Dados_ST's output is concatenated straight into the WHERE clause, so it
            ' must already be a date literal the database accepts.
            DtInicio = Formata_Data_Dados_ST(txtDataInicio.Text)
            DtFim = Formata_Data_Dados_ST(txtDataFim.Text)
            ' Each optional column ends with ", " and the fixed product columns follow, so the
            ' list is well formed whatever is ticked. Every optional column appears again, in the
            ' same order, in GROUP BY. A column added to one list must be added to the other, or
            ' the aggregate query is rejected.
            Cmdselect = "SELECT "
            If chkOrigem.Checked = True Then
                Cmdselect = Cmdselect & "T.Loja, "
            End If
            If chkDestino.Checked = True Then
                Cmdselect = Cmdselect & "T.[Loja Destino], "
            End If
            If chkData.Checked = True Then
                Cmdselect = Cmdselect & "T.Data, "
            End If
            If chkOperador.Checked = True Then
                Cmdselect = Cmdselect & "T.Operador, "
            End If
            If chkTransferencia.Checked = True Then
                Cmdselect = Cmdselect & "T.[Código Transferencia], "
            End If

            If chkGrupo.Checked = True Then
                Cmdselect = Cmdselect & "E.Grupo, "
            End If
            If chkSubgrupo.Checked = True Then
                Cmdselect = Cmdselect & "E.Subgrupo, "
            End If
            If chkPrecoUn.Checked = True Then
                Cmdselect = Cmdselect & "T.Preço, "
            End If
            Cmdselect = Cmdselect & "T.[Código Produto], E.[Nome Produto], E.[Unidade], "

            ' The aliases 'Quantidade' and 'Valor' must match the grid column names that
            ' ConfiguraColuna uses for the group summaries.
            Cmdselect = Cmdselect & "SUM(T.Quantidade) 'Quantidade', "
            Cmdselect = Cmdselect & "SUM(T.Valor) 'Valor' "

            ' The left join matches stock rows on both product and origin store. Group, subgroup,
            ' name and unit therefore come from the origin store's stock record, and are null when
            ' that store has no such record.
            Cmdselect = Cmdselect & "FROM [Transferencia Estoques] T LEFT OUTER JOIN "
            Cmdselect = Cmdselect & "Estoque E ON T.[Código Produto] = E.[Código Produto] AND " _
                                    & "T.Loja = E.Loja "

            ' Only rows with [Transferência Loja] = 1, dated within the inclusive range and
            ' belonging to a chosen store, are summed.
            Cmdselect = Cmdselect & "WHERE T.Data >= " & DtInicio & " AND T.Data <= " & DtFim & " AND " & _
                                    SelecaoLojaC & " AND T.[Transferência Loja] = 1 "

            ' Product code, name and unit always close the GROUP BY, so quantity and value are
            ' summed once per product within each combination of the ticked fields.
            Cmdselect = Cmdselect & "GROUP BY "
            If chkOrigem.Checked = True Then
                Cmdselect = Cmdselect & "T.Loja, "
            End If
            If chkDestino.Checked = True Then
                Cmdselect = Cmdselect & "T.[Loja Destino], "
            End If
            If chkData.Checked = True Then
                Cmdselect = Cmdselect & "T.Data, "
            End If
            If chkOperador.Checked = True Then
                Cmdselect = Cmdselect & "T.Operador, "
            End If
            If chkTransferencia.Checked = True Then
                Cmdselect = Cmdselect & "T.[Código Transferencia], "
            End If

            If chkGrupo.Checked = True Then
                Cmdselect = Cmdselect & "E.Grupo, "
            End If
            If chkSubgrupo.Checked = True Then
                Cmdselect = Cmdselect & "E.Subgrupo, "
            End If

            If chkPrecoUn.Checked = True Then
                Cmdselect = Cmdselect & "T.Preço, "
            End If
            Cmdselect = Cmdselect & "T.[Código Produto], E.[Nome Produto], E.[Unidade]"
            ' The finished statement is written to a text file before it is run.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Cmdselect)

            ' CarregaGridTotalLocal runs the statement on FuncoesDados' connection and fills
            ' GridControl1; on failure the user is told and the method returns False.
            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, Cmdselect, UsarCLS.TemWEB) Then
                Call MontaMsgBox("Erro ao carregar grade!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' An empty result is not a failure: Ok still becomes True, and focus returns to the
            ' start date.
            If GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                Call LimpaeFoco(txtDataInicio, False)
            Else
                GridView2.BestFitColumns()
                System.Windows.Forms.Application.DoEvents()
            End If

            Ok = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        Return (Ok)
    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form the same way as the exit button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Call CloseFRM()
                    e.Handled = False
            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaProdutos()
        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Expands every group of the result view after grouping.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Filtrar reports its own errors, so its return value is not needed here.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call Filtrar()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            Call PrintRelatorio()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a landscape print preview of GridControl1. Link_CreatePageHeaderArea draws the page
    ''' header, and the footer shows page numbers. Nothing is built when the grid is empty.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim Ok As Boolean = False, link As DevExpress.XtraPrinting.PrintableComponentLink

        UsarCLS.RotinaErro = "ImprimeProdutos"
        Try
            If GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            link = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link.Component = GridControl1

            ' The title reuses the store tag from the last filter; "LJ01-03" becomes " Loja:01-03"
            ' appended to the title text.
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Transferêcia de Estoque entre Lojas"
            Else
                TituloRelatorio = "Transferêcia de Estoque entre Lojas" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' TituloRelatorio and Figura are shared fields read while the header is drawn, so both
            ' are set before CreateDocument.
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim Rodape As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled by the printing system with the current page number and the
            ' page count.
            Rodape.Content.Add("Página [Page #] of [Pages #]")
            Rodape.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' The header slot is Nothing because the page header comes from the
            ' CreatePageHeaderArea handler.
            Dim CabecalhoRodape As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, Rodape)
            Figura = PictureBox1.Image

            link.PageHeaderFooter = CabecalhoRodape
            link.Margins.Bottom = 70
            ' The larger top margin leaves room for the custom header drawn above the grid.
            link.Margins.Top = 110
            link.Margins.Left = 10
            link.Margins.Right = 10

            link.Landscape = True
            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the preview closes.
            link.CreateDocument()
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            Ok = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

        Return (Ok)
    End Function
    ''' <summary>
    ''' Detaches itself on the first paint and then focuses the start date. Focus is set once, after
    ''' the form is on screen, and later repaints don't move it.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            Call LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes ArmazenaMarcado into the Marcar cell of every store row, then inverts the flag and
    ''' sets the caption to the next action. The same button therefore alternates between marking
    ''' and unmarking all stores.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Dim i As Integer
        Try
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
            Next i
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
    ''' <summary>
    ''' A right click toggles all store groups between collapsed and expanded, with
    ''' ArmazenaExpandeLoja remembering the current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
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
    ''' All breakdown and totals checkboxes share this handler. Any change rebuilds the layout,
    ''' which also unbinds the loaded rows.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkOperador.CheckedChanged, chkData.CheckedChanged, chkPrecoUn.CheckedChanged, chkOrigem.CheckedChanged, chkDestino.CheckedChanged, chkTransferencia.CheckedChanged, chkTotalizadorQtde.CheckedChanged, chkTotalizadorValor.CheckedChanged
        Try
            Call ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the result grid from the checkboxes. It unbinds the data first, so the user must
    ''' filter again to get rows that match the new layout, because the query is built from the same
    ''' checkboxes. Does nothing while CarregandoTela is True.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Dim nGrupo, nFor, nColunaVisivel, i As Integer

        Try
            If CarregandoTela = False Then
                PbAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                System.Windows.Forms.Application.DoEvents()
                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()
                GridView2.GroupSummary.Clear()
                nFor = 0

                If chkOrigem.Visible = True Then
                    For i = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            nFor += 1
                        End If
                    Next i
                End If

                ' nGrupo gives each ticked breakdown column the next group level, in a fixed
                ' order: origin, destination, date, operator, transfer, group, subgroup. With
                ' origin, date and transfer ticked they get levels 0, 1 and 2.
                nGrupo = 0
                nColunaVisivel = 0

                ' The column is made visible only while it is grouped and hidden again afterwards.
                ' Together with ShowGroupedColumns off below, grouped fields appear only as group
                ' rows.
                If chkOrigem.Checked = True Then
                    ColOrigem.Visible = True
                    ColOrigem.GroupIndex = nGrupo
                    ColOrigem.Group()
                    ColOrigem.Visible = False
                    nGrupo += 1
                Else
                    ColOrigem.Visible = False
                End If

                If chkDestino.Checked = True Then
                    ColDestino.Visible = True
                    ColDestino.GroupIndex = nGrupo
                    ColDestino.Group()
                    ColDestino.Visible = False
                    nGrupo = nGrupo + 1
                Else
                    ColDestino.Visible = False
                End If

                If chkData.Checked = True Then
                    ColData.Visible = True
                    ColData.GroupIndex = nGrupo
                    ColData.Group()
                    ColData.Visible = False
                    nGrupo = nGrupo + 1
                Else
                    ColData.Visible = False
                End If

                If chkOperador.Checked = True Then
                    ColOperador.Visible = True
                    ColOperador.GroupIndex = nGrupo
                    ColOperador.Group()
                    ColOperador.Visible = False
                    nGrupo = nGrupo + 1
                Else
                    ColOperador.Visible = False
                End If

                If chkTransferencia.Checked = True Then
                    ColTransferencia.Visible = True
                    ColTransferencia.GroupIndex = nGrupo
                    ColTransferencia.Group()
                    ColTransferencia.Visible = False
                    nGrupo = nGrupo + 1
                Else
                    ColTransferencia.Visible = False
                End If

                If chkGrupo.Checked = True Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = nGrupo
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    nGrupo = nGrupo + 1
                Else
                    ColGrupo.Visible = False
                End If

                If chkSubgrupo.Checked = True Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = nGrupo
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    nGrupo = nGrupo + 1
                Else
                    ColSubgrupo.Visible = False
                End If

                ' Code, product, quantity, unit, the optional unit price and value take
                ' consecutive visible positions. Without unit price, value moves from position 5
                ' to 4.
                ColCodigo.VisibleIndex = nColunaVisivel
                nColunaVisivel += 1
                ColProduto.VisibleIndex = nColunaVisivel
                nColunaVisivel += 1
                ColQtdeTransferida.VisibleIndex = nColunaVisivel
                nColunaVisivel += 1
                ColUnidade.VisibleIndex = nColunaVisivel
                nColunaVisivel += 1

                If chkPrecoUn.Checked = True Then
                    ColPreço.Visible = True
                    ColPreço.VisibleIndex = nColunaVisivel
                    nColunaVisivel += 1
                Else
                    ColPreço.Visible = False

                End If
                ColValor.VisibleIndex = nColunaVisivel
                nColunaVisivel += 1

                ' The sums are added per group level and shown with three decimals for quantity
                ' and two for value. They find their columns by the SQL aliases.
                If chkTotalizadorQtde.Checked = True Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Quantidade", GridView2.Columns("Quantidade"), "{0:n3}")
                End If

                If chkTotalizadorValor.Checked = True Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")
                End If

                GridView2.OptionsView.ShowGroupedColumns = False
                GridView2.RefreshData()

                GridView2.BestFitColumns()
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try
    End Sub
    ''' <summary>
    ''' Exports are named from the last filter's tags, for example "RLTTransferenciaEstoqueLojas" +
    ''' the DT tag + "LJ01-03" + ".xls". An empty grid only shows a warning.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                Call ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTTransferenciaEstoqueLojas" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                Call MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ' The HTML and text exports receive the view rather than the grid control, while
                ' the Excel export above receives the control.
                Call ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTTransferenciaEstoqueLojas" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                Call MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                Call ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTTransferenciaEstoqueLojas" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                Call MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
