' Shows a stock report for one store at a time. When the multi-store license is on, the form loads
' the store list into GridView5, and the user checks one store and sets the option boxes. Filtrar
' turns the checked store into a Loja condition and passes it, with five option flags, to the
' stored procedure Proc_Rel_23_EstoqueProdutos, then loads the result into GridControl1. That grid
' is grouped by supplier, group and subgroup. The option boxes regroup it or hide price and
' quantity columns, and the menu items print or export the loaded rows.
Imports System.Data.OleDb
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Acesso
Imports ClassesMisterChefNet.Configuracoes


Public Class FRM_RelatorioEstoqueGeral
    ''' <summary>
    ''' Value the next mark-all pass writes into every Marcar cell; it starts False, so the first
    ''' click of btMarcarTodos unmarks all stores, and MarcaLojaDesmarca flips it after each pass.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded; it starts True because GridView5_EndGrouping
    ''' expands every group whenever grouping finishes.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True

    ''' <summary>
    ''' Store condition with the C. prefix, built by Filtrar, for example "(C.Loja =7)" when only
    ''' store 7 is checked.
    ''' </summary>
    Dim SelecaoLojasC As String = ""

    ''' <summary>
    ''' Same condition with every "C." removed, for example "(Loja =7)"; this is the text sent to
    ''' the stored procedure.
    ''' </summary>
    Dim SelecaoLojas As String = ""
    Dim PodeFechar As Boolean

    ''' <summary>
    ''' Prepares the form and returns True only if every step ran; any exception is shown and logged
    ''' and gives False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Pode As Boolean = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comissoes"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Offide"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            ' With the multi-store license the store grid is filled and handed to ToNaLoja;
            ' without it the store panel is hidden, and Filtrar falls back to
            ' ClasseFuncoesGerais.ConfigLoja.
            If FuncoesDados.Licenca_Multilojas = True Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
                FuncoesDados.ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
            End If
            ' Applies the initial grouping to match the starting state of ChkFornecedor, before
            ' any data is loaded.
            ConfiguraFornecedor()
            Me.Cursor = Cursors.Default
            Pode = True
        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Pode
    End Function

    Private Sub LimpaCampos()
        Try

        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the report and returns True once the grid is loaded, even if it is empty. It returns
    ''' False when more than one store is checked, when no store is chosen, when the grid load
    ''' fails, or on an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Pode As Boolean = False
        Dim Comando As String
        Dim linha As Integer
        Try
            ' More than one checked store stops here; VerificaUmaLojaSelecionada has already
            ' unmarked them all and warned the user.
            If VerificaUmaLojaSelecionada() = False Then
                Return Pode
            End If
            Me.Cursor = Cursors.WaitCursor
            ' Both conditions are reset so nothing from an earlier run leaks into this one.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            If FuncoesDados.Licenca_Multilojas = True Then
                For linha = 0 To GridView5.DataRowCount - 1
                    ' The check cell is tested by its display text, so only rows that show
                    ' "Checked" count.
                    If GridView5.GetRowCellDisplayText(linha, "Marcar") = "Checked" Then
                        ' The first match opens the parenthesis and later matches are joined with
                        ' " or ". Because of the check above, at most one store reaches this point
                        ' in practice.
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(linha, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(linha, "Código Loja")
                        End If
                    End If
                Next 'linha
            Else
                SelecaoLojasC = "(C.Loja =" & ClasseFuncoesGerais.ConfigLoja
            End If
            ' Still empty means the license is on but no store is checked, so the user is sent
            ' back to the store grid.
            If SelecaoLojasC = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GridControlLojas.Focus()
                Return Pode
            End If
            ' Closes the parenthesis opened by the first match, then derives the unprefixed copy.
            ' For example, "(C.Loja =7" becomes "(C.Loja =7)" and then "(Loja =7)".
            SelecaoLojasC = SelecaoLojasC & ")"
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the form repaint so the wait label is visible before the blocking query starts.
            System.Windows.Forms.Application.DoEvents()

            ' The five flags follow the order supplier, inventory, inputs, processed and stock
            ' greater than zero, and the store condition goes last as a quoted string with its
            ' single quotes doubled. ChkPreco is not sent because it only affects which columns
            ' are shown.
            Comando = "EXEC [Proc_Rel_23_EstoqueProdutos] " & FuncoesDados.crtBooleano(ChkFornecedor.Checked) & "," & FuncoesDados.crtBooleano(chkInventario.Checked) & "," & FuncoesDados.crtBooleano(ChkInsumos.Checked) & "," & FuncoesDados.crtBooleano(ChkProcessados.Checked) & "," & FuncoesDados.crtBooleano(chkEstoqueMaiorZero.Checked) & ",'" & Replace(SelecaoLojas, "'", "''") & "'"
            ' The exact command text is written to a file before it runs, so the last query can be
            ' inspected there.
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Comando)
            ' On a failed load the label and cursor are restored here, because the normal cleanup
            ' below is skipped by the early return.
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, Comando, Config.TemWEB) = False Then
                Me.lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Return Pode
            End If
            Me.Cursor = Cursors.Default
            ' An empty result still counts as success; the user only gets an information message.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
            End If
            Pode = True
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            System.Windows.Forms.Application.DoEvents()
        Catch ex As System.Exception
            Me.lblAguarde.Visible = False
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Pode
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FechaTela()
        Catch ex As System.Exception
        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Windows.Forms.Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If

        Catch ex As System.Exception

        End Try
    End Sub
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As System.Exception


        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub



    ''' <summary>
    ''' Registers the skin assembly before PageLoad fills the controls; if PageLoad fails, the form
    ''' closes without finishing the load.
    ''' </summary>
    Private Sub FRM_RelatorioEstoqueGeral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        End If

        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Drops the loaded rows so stale results are not shown.
    ''' </summary>
    Sub LimpaProdutos()
        GridControl1.DataSource = Nothing
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)


    End Sub

    ''' <summary>
    ''' Every regrouping leaves all groups open, so product rows are visible right after
    ''' ConfiguraFornecedor or after the user groups a column.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Prints the loaded grid through a preview dialog and does nothing but warn when there are no
    ''' rows.
    ''' </summary>
    Sub ImprimeProdutos()
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub

        End If

        Cursor.Current = Cursors.WaitCursor
        Try
            Dim wwwLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            wwwLink1.Component = Me.GridControl1
            ' The title, the two cleared date fields and the picture are shared FuncoesDados
            ' values, so they are set before the document is built.
            FuncoesDados.TituloRelatorio = "Estoque"
            FuncoesDados.arzDataUmRelatorio = ""
            FuncoesDados.arzDataDoisRelatorio = ""
            AddHandler wwwLink1.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim pfe As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] is the page number and [Pages #] is the page count.
            pfe.Content.Add("Página [Page #] of [Pages #]")
            pfe.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Passing Nothing as the header leaves the page header to the marginal header handler
            ' above; only the footer with the page counter is set here.
            Dim hf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pfe)
            FuncoesDados.Figura = Me.PictureBox1.Image
            wwwLink1.PageHeaderFooter = hf
            wwwLink1.Margins.Bottom = 5
            wwwLink1.Margins.Top = 5
            wwwLink1.Margins.Left = 5
            wwwLink1.Margins.Right = 5
            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the user closes the preview.
            wwwLink1.CreateDocument()
            wwwLink1.ShowPreviewDialog()
            wwwLink1.PrintingSystem.Dispose()
            wwwLink1.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub FRM_RelatorioEstoqueGeral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

        Catch ex As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grouping of the product grid. With ChkFornecedor checked the levels are
    ''' supplier, group and subgroup (indexes 0 to 2); otherwise they are group and subgroup (0 and
    ''' 1). The loaded rows are cleared first, because ChkFornecedor is also the first flag sent by
    ''' Filtrar, so the user has to run the report again.
    ''' </summary>
    Sub ConfiguraFornecedor()
        Me.lblAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()

        GridControl1.DataSource = Nothing
        If ChkFornecedor.Checked = True Then

            ColFornecedor.Visible = True
            ' Grouping is cleared before new indexes are set, so a column left over from the
            ' previous layout cannot keep its old level.
            GridView2.ClearGrouping()
            ColFornecedor.GroupIndex = 0
            ColFornecedor.Group()

            ColGrupo.GroupIndex = 1
            ColGrupo.Group()

            ColSubgrupo.GroupIndex = 2
            ColSubgrupo.Group()

            ColFornecedor.Visible = False
            ColSubgrupo.Visible = False

            ColCodigo.OptionsColumn.AllowMove = False
            ColProduto.OptionsColumn.AllowMove = False
            ColQuantidade.OptionsColumn.AllowMove = False
            ColPrecoCompra.OptionsColumn.AllowMove = False
            ColPrecoCompra.OptionsFilter.AllowFilter = False
            ' Grouped columns are not repeated as normal columns; together with the Visible
            ' settings above, supplier and subgroup show only as group rows.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

        Else
            ' The supplier column is ungrouped and hidden before clearing, so it neither groups
            ' nor appears in the plain layout.
            ColFornecedor.UnGroup()
            ColFornecedor.Visible = False
            GridView2.ClearGrouping()

            ColGrupo.GroupIndex = 0
            ColGrupo.Group()
            ColSubgrupo.GroupIndex = 1
            ColSubgrupo.Group()
            ColSubgrupo.Visible = False


            ColCodigo.OptionsColumn.AllowMove = False
            ColProduto.OptionsColumn.AllowMove = False
            ColQuantidade.OptionsColumn.AllowMove = False
            ColPrecoCompra.OptionsColumn.AllowMove = False
            ColPrecoCompra.OptionsFilter.AllowFilter = False
            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()
        End If
        Me.lblAguarde.Visible = False
        Me.Cursor = Cursors.Default
        System.Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' A right click on the store grid toggles between collapsing and expanding all groups, and
    ''' ExpandirLojas records which was done last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True

                End If
            End If


        Catch ex As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when zero or one store is checked. With two or more, every store is unmarked
    ''' (ArmazenaMarcado is forced to False before the mark pass), the user is warned and the loaded
    ''' report is cleared. The method returns True for zero checked stores, so that case is left to
    ''' Filtrar.
    ''' </summary>
    Function VerificaUmaLojaSelecionada() As Boolean
        Dim Podof As Integer = 0
        Dim Pode As Boolean = False

        Dim linha As Integer

        For linha = 0 To GridView5.DataRowCount - 1
            If GridView5.GetRowCellDisplayText(linha, "Marcar") = "Checked" Then
                Podof = Podof + 1
            End If
        Next 'linha
        If Podof >= 2 Then
            ArmazenaMarcado = False
            MarcaLojaDesmarca()
            MsgBox("É permitido apenas uma loja por vez.", MsgBoxStyle.Information, Config.paf_nome)
            GridControl1.DataSource = Nothing
        Else
            Pode = True
        End If

        Return Pode
    End Function
    ''' <summary>
    ''' Runs the check on every click in the store grid, so a second checked store is undone at once
    ''' rather than only when the report is run.
    ''' </summary>
    Private Sub GridView5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.Click
        VerificaUmaLojaSelecionada()
    End Sub

    ''' <summary>
    ''' Changing the supplier option changes the grouping at once and discards the loaded rows.
    ''' </summary>
    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged
        ConfiguraFornecedor()
    End Sub

    ''' <summary>
    ''' Processed and inputs exclude each other. Unchecking ChkPreco from here runs its own handler,
    ''' which shows the price columns again.
    ''' </summary>
    Private Sub ChkProcessados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkProcessados.CheckedChanged
        If ChkProcessados.Checked = True Then
            ChkInsumos.Checked = False
            ChkPreco.Checked = False
        End If
    End Sub

    Private Sub ChkInsumos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkInsumos.CheckedChanged
        If ChkInsumos.Checked = True Then
            ChkProcessados.Checked = False
            ChkPreco.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' With "Sem Preço" checked, sale price, purchase price and value are hidden; unchecking it
    ''' shows all three again.
    ''' </summary>
    Private Sub ChkPreco_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPreco.CheckedChanged
        If ChkPreco.Checked = True Then
            ColPrecoVenda.Visible = False
            ColPrecoCompra.Visible = False
            ColValor.Visible = False
        Else
            ColPrecoVenda.Visible = True
            ColPrecoCompra.Visible = True
            ColValor.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Inventory mode hides price, minimum, purchase quantity and value, and unchecks "Sem Preço".
    ''' Unchecking it brings back sale price, purchase quantity and minimum, and purchase price
    ''' and value unless "Sem Preço" is checked.
    ''' </summary>
    Private Sub chkInventario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInventario.CheckedChanged
        ' ChkPreco is unchecked first. Its handler makes the price columns visible, so the hide
        ' lines that follow must stay after this line or those columns would stay visible in
        ' inventory mode.
        If chkInventario.Checked = True Then
            ChkPreco.Checked = False
            ColPrecoVenda.Visible = False
            ColPrecoCompra.Visible = False
            ColQtdeMinima.Visible = False
            ColQtdeCompra.Visible = False
            ColValor.Visible = False
        Else
            ColPrecoVenda.Visible = True
            ' Purchase price and value come back only when ChkPreco is not checked.
            ColPrecoCompra.Visible = Not ChkPreco.Checked
            ColValor.Visible = Not ChkPreco.Checked
            ColQtdeCompra.Visible = True
            ColQtdeMinima.Visible = True
        End If
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        ' The result of Filtrar is not used here; failures have already been reported to the user
        ' inside it.
        Filtrar()
    End Sub
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As System.Exception
        End Try
    End Sub
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        ImprimeProdutos()
    End Sub

    ''' <summary>
    ''' Excel export takes the grid control, while the HTML and text exports below take GridView2.
    ''' All three write to the same Relatorios folder and refuse to run when there are no rows.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosEstoque.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            MsgBox("Erro: " & ex.Message)
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If
        Try
            FuncoesDados.ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosEstoque.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            MsgBox("Erro: " & ex.Message)
        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If
        Try
            FuncoesDados.ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosEstoque.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            MsgBox("Erro: " & ex.Message)
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaLojaDesmarca()

        Catch ex As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes ArmazenaMarcado into every store row, then flips it and sets the button caption for
    ''' the next click. For example, after a pass that marks all stores, the caption reads "Desmarca
    ''' Todas" and the next pass unmarks them.
    ''' </summary>
    Private Sub MarcaLojaDesmarca()
        Dim linha As Integer
        Try
            For linha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(linha, "Marcar", ArmazenaMarcado)
            Next 'linha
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
End Class
