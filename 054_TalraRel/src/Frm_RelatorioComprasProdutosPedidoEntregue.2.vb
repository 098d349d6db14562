' Builds a report of delivered purchase-order items from the database and shows it in a grouped
' grid that can be printed or exported. On load, the form picks the store mode from the
' multi-store licence, presets both date fields to today and runs the store check-box toggle once.
' Filtrar then reads the period and the checked stores and builds the SQL text, and AjustaGrid
' first rebuilds the grouping and column layout. The results load into GridControl1. Filtrar also
' fills the form-level fields SelecaoLojaC, SelecaoLoja, ArmazenaLojaExporta and
' ArmazenaDataExporta, which the print title and the export file names read later, so printing or
' exporting reflects the last successful filter.
Partial Public Class FRM_RelatorioComprasProdutosPedidoEntregue
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Registers the skin assembly before any setup, then closes the form at once if PageLoad
    ''' reports failure, so a half-initialised report is never left open.
    ''' </summary>
    Private Sub FRM_RelatorioComprasProdutosPedidoEntregue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            If PageLoad() = False Then Me.Close() : Exit Sub

            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every setup step finishes; any exception is shown and logged, and the
    ''' False result makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Context strings read by the shared error routines, set first so that errors raised
            ' during the rest of setup are reported under this report's name.
            ClassesDraveDex.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Pedidos Entregues"
            ClassesDraveDex.ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Office"

            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            'Inicio campos de data
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store licence the store column becomes the first grouping and the
            ' store picker grid is filled; without it the column is ungrouped and hidden and the
            ' picker panel is hidden, since Filtrar then uses only the configured store.
            If FuncoesDados.Licenca_Multilojas = True Then
                ColLoja.GroupIndex = 0
                ColLoja.Visible = True

                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                ColLoja.GroupIndex = -1
                ColLoja.Visible = False

                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            'Final campos de data

            MarcandoGradeLoja()

            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sets both dates to today; going through ToShortDateString drops the time part, so the start
    ''' and end fields hold today's date at midnight.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any exception from Filtrar is swallowed here; Filtrar already shows and logs its own errors.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Validates the period, rebuilds the grid layout, builds the store filter and the SQL, then
    ''' loads the results into GridControl1. It returns True even when no rows are found, and False
    ''' on an invalid period, no store chosen, a load failure or an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            Dim Comando As String
            Dim StringInicio As String
            Dim StringFim As String
            Dim linha As Integer

            ' An invalid period exits before any grid or field is touched, leaving the previous
            ' results and the export names unchanged.
            If FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then FuncoesDados.LimpaeFoco(txtDataInicio, False) : Exit Function
            ' Both selection strings are reset on every run so that stores checked in a previous
            ' run are never carried over into the new filter.
            SelecaoLojaC = ""
            SelecaoLoja = ""


            AjustaGrid()

            Me.Cursor = Cursors.WaitCursor

            ' Single-store mode filters by the configured store: store 5 gives "(C.Loja = 5" and
            ' the export tag "LJ05".
            If FuncoesDados.Licenca_Multilojas = False Then
                SelecaoLojaC = "(C.Loja = " & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja).ToString("00")

            Else
                ' Collects each row whose Marcar cell shows "Checked". If stores 1 and 3 are
                ' checked, this gives "(C.Loja = 1 OR C.Loja = 3" and the export tag "LJ01-03",
                ' and the closing parenthesis is added after the loop.
                For linha = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(linha, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " & CLng(GridView5.GetRowCellDisplayText(linha, "Código Loja"))
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(linha, "Código Loja")).ToString("00")

                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & CLng(GridView5.GetRowCellDisplayText(linha, "Código Loja"))
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(linha, "Código Loja")).ToString("00")

                        End If
                    End If
                Next
            End If

            ' With nothing checked the method stops before any SQL is built; the Finally block
            ' still restores the cursor and hides the wait label that AjustaGrid may have left
            ' set.
            If SelecaoLojaC = "" Then FuncoesDados.MontaMsgBox("Escolha uma loja !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome) : FuncoesDados.LimpaeFoco(GridControlLojas, False) : Exit Function

            ' Closes the parenthesis so the OR chain stays a single condition when it is joined
            ' with AND below.
            SelecaoLojaC = SelecaoLojaC + ")"

            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text

            ' Export tag built from the two date texts with the slashes removed: "dd/mm/yyyy" to
            ' "dd/mm/yyyy" becomes "DTddmmyyyyaddmmyyyy".
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' The query aliases the delivered-orders table as P, so the store condition is
            ' rewritten from C. to P., giving "(P.Loja = 1 OR P.Loja = 3)".
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "P.")

            Me.Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            ' Lets the form repaint so the wait label appears before the query blocks the UI
            ' thread.
            System.Windows.Forms.Application.DoEvents()

            StringInicio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            StringFim = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            ' Products are joined on both product code and store, so each delivered line picks up
            ' the name and purchase unit from the stock row of its own store.
            Comando = "SELECT " & vbNewLine
            Comando &= VbTab & "P.[Loja]," & vbNewLine
            Comando &= "    P.[Data Entrega]," & vbNewLine
            Comando &= "    P.[Nº Pedido]," & vbNewLine
            Comando &= "    P.[NF]," & vbNewLine
            Comando &= "    P.[Fornecedor]," & vbNewLine
            Comando &= "    P.[Código Produto]," & vbNewLine
            Comando &= "    E.[Nome Produto]," & vbNewLine
            Comando &= "    P.[Quantidade Entregue] 'Quantidade'," & vbNewLine
            Comando &= "    E.[Unidade Compra]," & vbNewLine
            Comando &= "    P.Preço," & vbNewLine
            Comando &= "    P.[Valor]   'Valor'," & vbNewLine
            Comando &= "    P.[CFOP]," & vbNewLine
            Comando &= "    P.[CST]," & vbNewLine
            Comando &= "    P.[Alíquota ICMS]," & vbNewLine
            Comando &= "    P.[Tributo ICMS]," & vbNewLine
            Comando &= "    P.[Base Calculo ICMS]," & vbNewLine
            Comando &= " 	P.[Valor ICMS]," & vbNewLine
            Comando &= " 	P.[Base Calculo ICMS ST]," & vbNewLine
            Comando &= " 	P.[Valor ICMS ST]," & vbNewLine
            Comando &= "    P.[Valor Frete]," & vbNewLine
            Comando &= " 	P.[Valor Seguro]," & vbNewLine
            Comando &= " 	P.[Valor Desconto]," & vbNewLine
            Comando &= " 	P.[Valor Acrescimo]," & vbNewLine
            Comando &= " 	P.[Valor IPI]," & vbNewLine
            Comando &= " 	P.[Valor Total NF]," & vbNewLine
            Comando &= " 	P.[Plano de Contas]," & vbNewLine
            Comando &= " 	P.[Plano de Contas2] " & vbNewLine
            Comando &= "FROM " & vbNewLine
            Comando &= " 	[Pedidos Compras Entregues] P" & vbNewLine
            Comando &= " INNER JOIN " & vbNewLine
            Comando &= " 	Estoque E " & vbNewLine
            Comando &= " ON " & vbNewLine
            Comando &= " 	P.[Código Produto] = E.[Código Produto] AND " & vbNewLine
            Comando &= " 	P.Loja = E.Loja " & vbNewLine
            Comando &= " WHERE " & vbNewLine
            ' Every condition ends in " AND " because the store filter is always appended last;
            ' any new optional condition must be added before it in the same form.
            Comando &= "    ISNULL(Deletado,0) = 0 AND " & vbNewLine

            ' With the bonus box checked, only rows flagged Bonificado = 1 are returned;
            ' unchecked, bonus and regular rows both appear.
            If ChkBonificados.Checked Then
                Comando &= "    Bonificado = 1  AND " & vbNewLine
            End If

            Comando &= "    [Data Entrega] >= " & StringInicio & " AND " & vbNewLine
            Comando &= "    [Data Entrega] <= " & StringFim & " AND " & vbNewLine
            Comando &= "    " & SelecaoLoja & vbNewLine

            ' Writes the final query text to a fixed path before it is run.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Comando)

            ' A failed load shows an error and exits; the Finally block restores the cursor and
            ' label.
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, Comando, ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then FuncoesDados.MontaMsgBox("Erro ao carregar os dados do relatório !", 3, ClassesDraveDex.Configuracoes.Config.paf_nome) : Exit Function

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result only shows a notice and moves focus back to the start date; the
            ' method still returns True.
            If (GridView2.DataRowCount = 0) Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            End If

            GridView2.BestFitColumns()

            Filtrar = True
            Exit Function
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
        End Try
    End Function
    ''' <summary>
    ''' Escape closes the form from any focused control; this depends on the form receiving key
    ''' events before its child controls do.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.Escape) Then CloseFRM() : e.Handled = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' After every grouping change all groups are expanded, so the nested groups AjustaGrid builds
    ''' still show their detail rows.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Expands the store picker groups after regrouping, so every store row stays visible for
    ''' checking.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Prints from whatever is currently in the result grid, so it reflects the last filter run; an
    ''' empty grid stops with a notice.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try

            If (GridView2.DataRowCount = 0) Then FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome) : Exit Function

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' The link gets its own PrintingSystem, which is disposed along with the link after
            ' the preview closes, so each print builds its document from scratch.
            Dim link0 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link0.Component = GridControl1

            If FuncoesDados.Licenca_Multilojas = False Then
                FuncoesDados.TituloRelatorio = "Pedidos Entregues por Data"
            Else
                ' In multi-store mode the export tag is reused in the title: "LJ01-03" becomes
                ' "Pedidos Entregues por Data Loja:01-03".
                FuncoesDados.TituloRelatorio = "Pedidos Entregues por Data" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            AddHandler link0.CreateMarginalHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea)

            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea()
            ' XtraPrinting fills [Page #] with the current page number and [Pages #] with the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            ' Assigned before CreateDocument so the image is already set when the page areas are
            ' built.
            FuncoesDados.Figura = PictureBox1.Image

            link0.PageHeaderFooter = phf

            link0.Margins.Bottom = 5
            link0.Margins.Top = 5
            link0.Margins.Left = 5
            link0.Margins.Right = 5

            link0.Landscape = True
            link0.CreateDocument()
            ' The preview is modal, so the disposal below only runs after the user closes it.
            link0.ShowPreviewDialog()
            link0.PrintingSystem.Dispose()
            link0.Dispose()

            PrintRelatorioFRM = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function
    Private Sub FRM_RelatorioComprasProdutosPedidoEntregue_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Detaches itself on the first paint, so focus goes to the start date once, after the
            ' form is first drawn, and not on every repaint.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComprasProdutosPedidoEntregue_Paint
            FuncoesDados.LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(sender As Object, e As EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the current ArmazenaMarcado value to every store row, then flips the flag and sets
    ''' the caption to describe what the next click will do. Two calls in a row therefore mark and
    ''' then unmark every store.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try

            Dim linha As Integer

            For linha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(linha, "Marcar", ArmazenaMarcado)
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

    ''' <summary>
    ''' Clears the results whenever the bonus box changes, so the grid never shows rows that don't
    ''' match the box until Filtrar runs again.
    ''' </summary>
    Private Sub ChkBonificados_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBonificados.CheckedChanged
        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups; ExpandirLojas holds
    ''' the state the next click will reverse.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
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
    ''' Clears the data source and grouping, then nests the groups store, delivery date, order,
    ''' invoice and supplier at indexes 0 to 4. The product columns are placed at visible indexes 0
    ''' to 5, and with the detailed box checked the 16 tax and accounting columns follow at 6 to 21;
    ''' otherwise those columns are hidden.
    ''' </summary>
    Private Sub AjustaGrid()
        Try
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            FuncoesDados.FrmEvento()

            ' Drops the previous results first, so the layout change never regroups stale rows and
            ' a failed query leaves an empty grid.
            GridControl1.DataSource = Nothing

            GridView2.ClearGrouping()
            Dim GroupIndex As Integer
            Dim VisibleIndex As Integer

            GroupIndex = 0
            VisibleIndex = 0

            ' Each group column ends hidden, so its value appears only in the group rows and not
            ' as a data column.
            ColLoja.Visible = True
            ColLoja.GroupIndex = GroupIndex
            ColLoja.Group()
            ColLoja.Visible = False
            GroupIndex += 1

            ColDataEntrega.Visible = True
            ColDataEntrega.GroupIndex = GroupIndex
            ColDataEntrega.Group()
            ColDataEntrega.Visible = False
            GroupIndex += 1

            ColPedido.Visible = True
            ColPedido.GroupIndex = GroupIndex
            ColPedido.Group()
            ColPedido.Visible = False
            GroupIndex += 1

            ColNF.Visible = True
            ColNF.GroupIndex = GroupIndex
            ColNF.Group()
            ColNF.Visible = False
            GroupIndex += 1

            ColFornecedor.Visible = True
            ColFornecedor.GroupIndex = GroupIndex
            ColFornecedor.Group()
            ColFornecedor.Visible = False
            GroupIndex += 1

            ' VisibleIndex keeps counting up from 0 so the columns stay in the order set here,
            ' whatever order was used before.
            ColCodigo.VisibleIndex = VisibleIndex
            VisibleIndex += 1
            ColProduto.VisibleIndex = VisibleIndex
            VisibleIndex += 1
            ColQuantidade.VisibleIndex = VisibleIndex
            VisibleIndex += 1
            ColUn.VisibleIndex = VisibleIndex
            VisibleIndex += 1
            ColPreco.VisibleIndex = VisibleIndex
            VisibleIndex += 1
            ColValor.VisibleIndex = VisibleIndex
            VisibleIndex += 1

            If ChkDetalhado.Checked Then
                ColCFOP.Visible = True
                ColCFOP.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColCST.Visible = True
                ColCST.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColAliquotaCMS.Visible = True
                ColAliquotaCMS.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColTributoICMS.Visible = True
                ColTributoICMS.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColBaseICMS.Visible = True
                ColBaseICMS.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColValorICMS.Visible = True
                ColValorICMS.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColBaseICMSST.Visible = True
                ColBaseICMSST.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColValorICMSST.Visible = True
                ColValorICMSST.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColValorFrete.Visible = True
                ColValorFrete.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColValorSeguro.Visible = True
                ColValorSeguro.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColValorDesconto.Visible = True
                ColValorDesconto.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColValorAcrescimo.Visible = True
                ColValorAcrescimo.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColValorIPI.Visible = True
                ColValorIPI.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColTotal.Visible = True
                ColTotal.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColPlano1.Visible = True
                ColPlano1.VisibleIndex = VisibleIndex
                VisibleIndex += 1

                ColPlano2.Visible = True
                ColPlano2.VisibleIndex = VisibleIndex
                VisibleIndex += 1
            Else
                ColCFOP.Visible = False
                ColCST.Visible = False
                ColAliquotaCMS.Visible = False
                ColTributoICMS.Visible = False
                ColBaseICMS.Visible = False
                ColValorICMS.Visible = False
                ColBaseICMSST.Visible = False
                ColValorICMSST.Visible = False
                ColValorFrete.Visible = False
                ColValorSeguro.Visible = False
                ColValorDesconto.Visible = False
                ColValorAcrescimo.Visible = False
                ColValorIPI.Visible = False
                ColTotal.Visible = False
                ColPlano1.Visible = False
                ColPlano2.Visible = False

            End If

            ' Refreshes and fits the columns to the new layout before Filtrar loads any data;
            ' Filtrar fits them again after loading.
            GridView2.RefreshData()
            GridView2.BestFitColumns()
            FuncoesDados.FrmEvento()

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Excel export receives the grid control, while the HTML and text exports below receive the
    ''' view. The file name joins the prefix and the date and store tags, for example
    ''' "RLTPedidoEntregue" + "DT…a…" + "LJ01-03" + ".xls".
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RLTPedidoEntregue" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same empty check and file name as the Excel export, with the .html extension.
    ''' </summary>
    Private Sub btnMenuExportarHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTPedidoEntregue" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same empty check and file name as the other exports, with the .txt extension; the last two
    ''' arguments go to the shared text exporter unchanged.
    ''' </summary>
    Private Sub btnMenuExportarTxt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTPedidoEntregue" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other menu handlers there is no Try here; CloseFRM catches its own exceptions.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        CloseFRM()
    End Sub

End Class
