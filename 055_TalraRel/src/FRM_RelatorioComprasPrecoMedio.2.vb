' A purchase report form that lists each product's average purchase price over a date range,
' optionally split by supplier and limited to bonus items. Load runs PageLoad to reset the dates,
' fill or hide the store list, set the store check boxes and set up the result grouping. Filtrar
' then builds one SQL query from the dates, the checked stores and the two check boxes, and loads
' the result into GridControl1. The print and export handlers read GridView2 and refuse to run
' while it has no rows. The MarcarTodos and ExpandirLojas flags hold toggle state between clicks.
Partial Public Class FRM_RelatorioComprasPrecoMedio
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function PageLoad() As Boolean
        ' Returns False unless every step below finishes; the Load handler closes the form on
        ' False, so an exception here ends up both reported and closing the form.
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Compras Produtos"
            UsarCLS.ExeProgramaErro = "SelleRio Office"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Without the multi-store licence the store grid is hidden, and Filtrar then filters
            ' on UsarCLS.ConfigLoja alone instead of reading the check boxes.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Sets every store's Marcar cell from the current MarcarTodos value and flips the
            ' flag, so the check state the store list opens with depends on that flag's starting
            ' value.
            MarcaDesmarca()
            ' Sets up the result grouping to match the supplier check box before any query is run.
            ConfiguraFornecedor()

            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub LimpaCampos()
        Try

            ' The short date string converts back implicitly into a DateTime with no time part, so
            ' both editors start at today at midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True once the grid load succeeds, even with zero rows. It returns False on an
    ''' invalid period, no selected store, a failed grid load or an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            Me.Cursor = Cursors.WaitCursor
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                Me.Cursor = Cursors.Default
                txtDataInicio.Focus()
                Exit Function
            End If

            ' Both store filters are rebuilt from scratch on every run, so a store unchecked since
            ' the last run is left out.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas = True Then

                Dim P As Integer = 0
                For P = 0 To GridView5.DataRowCount - 1
                    ' A row counts as selected only when the check column's display text is
                    ' exactly "Checked".
                    If GridView5.GetRowCellDisplayText(P, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            ' Builds an OR chain of store conditions. For example, checking stores
                            ' 1 and 3 gives "(C.Loja =1 or C.Loja =3".
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(P, "Código Loja")
                        Else
                            SelecaoLojasC &= " or C.Loja =" & GridView5.GetRowCellDisplayText(P, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If
            ' An empty filter here means no store row was checked.
            If SelecaoLojasC = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            ' The closing parenthesis keeps the OR chain together when it is appended after the
            ' ANDs in the WHERE clause. Without it, "... and A or B" would let store B bypass the
            ' date and Deletado conditions.
            SelecaoLojasC &= ")"

            ' Renames the alias to the table used in the query. The example above becomes
            ' "([Pedidos Compras Entregues].Loja =1 or [Pedidos Compras Entregues].Loja =3)".
            ' Every "C." in the string is replaced.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "[Pedidos Compras Entregues].")

            PbAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The start date gets 00:00:00 and the end date 23:59:59, so deliveries on both
            ' boundary days fall inside the range.
            arzDataUmRelatorio = Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, " 00:00:00")
            arzDataDoisRelatorio = Formata_DataRelatorios_Dados_ST(txtDataFim.Text, " 23:59:59")
            Dim ComandoProduto As String
            Dim ComandoGrupo As String
            ' Checking Fornecedor adds the supplier column, so a product bought from two suppliers
            ' gives two rows with separate averages. The non-aggregated columns in ComandoProduto
            ' must match ComandoGrupo exactly, or SQL Server rejects the GROUP BY.
            If ChkFornecedor.Checked = True Then
                ComandoProduto = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,[Pedidos Compras Entregues].Fornecedor,avg(preço) 'Valor' "
                ComandoGrupo = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,[Pedidos Compras Entregues].Fornecedor"

            Else
                ComandoProduto = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,avg(preço) 'Valor' "
                ComandoGrupo = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo"
            End If

            Dim xComando As String = ""
            xComando &= "select  " & ComandoProduto
            xComando &= " From [Pedidos Compras Entregues] "

            xComando &= " INNER Join"
            ' Joining on both product code and store keeps only delivered lines that have a stock
            ' record in the same store.
            xComando &= " Estoque ON [Pedidos Compras Entregues].[Código Produto] = Estoque.[Código Produto] AND [Pedidos Compras Entregues].Loja = Estoque.Loja"

            xComando &= " Where "
            ' When checked, only bonus lines are averaged. When unchecked, no Bonificado condition
            ' is added, so bonus and regular lines are averaged together.
            If ChkBonificados.Checked Then
                xComando &= " Bonificado=1  and "
            End If
            ' Deleted lines are always excluded. The dates go into CONVERT with style 102, and the
            ' store filter comes last inside its own parentheses.
            xComando &= "  Deletado=0 and [Data Entrega]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Entrega]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas
            xComando &= " group by " & ComandoGrupo
            ' Writes the final SQL text to a file before it is run.
            Call Grava_Arquivo_Texto("c:\ms\sellerionet\comando.txt", xComando)
            ' On a failed load the wait indicators are reset and False is returned, leaving the
            ' grid as the helper left it.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, xComando, UsarCLS.TemWEB) = False Then
                Me.Cursor = Cursors.Default
                PbAguarde.Visible = False
                Exit Function
            End If
            Me.Cursor = Cursors.Default
            ' Zero rows only shows a message; the function still returns True.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If
            Filtrar = True
            PbAguarde.Visible = False

            Me.Cursor = Cursors.Default
            Application.DoEvents()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = 27 Then ' ESC
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click

    End Sub

    Private Sub FRM_RelatorioComprasPrecoMedio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Unbinding the data source empties the result grid without touching its column layout.
    ''' </summary>
    Sub LimpaProdutos()
        GridControl1.DataSource = Nothing
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        ' Expands every group as soon as grouping finishes, so results open fully expanded.
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    Sub ImprimeProdutos()

        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Exit Sub
        End If

        ' The wait cursor is restored after the Try, so it is reset on both success and failure.
        Cursor.Current = Cursors.WaitCursor

        Try

            Dim ps As New DevExpress.XtraPrinting.PrintingSystem
            ' A link that represents a grid control.
            Dim link1 As New DevExpress.XtraPrinting.PrintableComponentLink(ps)

            link1.Component = GridControl1

            TituloRelatorio = "Compra de produtos"
            ' Overwrites the formatted query dates with the editors' display text before the
            ' header handler runs. Filtrar rebuilds the formatted values on each run, so this does
            ' not affect later queries.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The following handler paints a caption above the grid.

            AddHandler link1.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea
            Dim footerArea As New DevExpress.XtraPrinting.PageFooterArea()


            ' [Page #] and [Pages #] are filled with the current page number and the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")


            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near


            ' Only a footer is passed; the header area is left to the CreatePageHeaderArea
            ' handler.
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)


            Figura = CType(PictureBox1.Image, Bitmap)

            link1.PageHeaderFooter = phf

            ' The 110 top margin leaves room for the custom header; the 70 bottom margin holds the
            ' page-number footer.
            link1.Margins.Bottom = 70
            link1.Margins.Top = 110


            ' Show the report preview.

            link1.CreateDocument()
            ' The preview dialog is modal, so disposal runs only after the user closes it.
            link1.ShowPreviewDialog()
            link1.Dispose()
            ps.Dispose()

        Catch ex As Exception

            MsgBox("Erro: " & ex.Message)

        End Try

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub FRM_RelatorioComprasPrecoMedio_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself, so focus moves to the start date only on the form's
            ' first paint.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComprasPrecoMedio_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub

    Sub MarcaDesmarca()
        Dim X As Integer = 0
        For X = 0 To GridView5.DataRowCount - 1

            GridView5.SetRowCellValue(X, "Marcar", MarcarTodos)

        Next
        If MarcarTodos = True Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        ImprimeProdutos()
    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton7.Click

    End Sub

    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged
        ConfiguraFornecedor()
    End Sub
    ''' <summary>
    ''' Unbinds the results first, so any change to the layout or filters clears the old rows and
    ''' the user must filter again.
    ''' </summary>
    Sub ConfiguraFornecedor()
        PbAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        GridControl1.DataSource = Nothing
        ' With supplier: groups Fornecedor > Grupo > Subgrupo. Without supplier: groups Grupo >
        ' Subgrupo. ClearGrouping runs first so stale group indexes do not survive the switch.
        If ChkFornecedor.Checked Then

            ' The column is made visible before grouping and hidden again afterwards; with
            ' ShowGroupedColumns off, it still appears as a group header.
            ColFornecedor.Visible = True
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
            ColValor.OptionsColumn.AllowMove = False
            ColValor.OptionsFilter.AllowFilter = False
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
        Else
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
            ColValor.OptionsColumn.AllowMove = False
            ColValor.OptionsFilter.AllowFilter = False
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
        End If
        PbAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Dim xArquivo As String
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Sub
            End If
            xArquivo = "RelatoriosCompraProdutos.xls"

            ' Excel export takes the grid control, while the text and HTML exports take GridView2;
            ' all three write into the same reports folder.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", xArquivo, "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Dim xArquivo As String
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Exit Sub
        End If
        Try
            xArquivo = "RelatoriosCompraProdutos.txt"

            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", xArquivo, "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Erro: " & ex.Message)
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Dim xArquivo As String
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Exit Sub
        End If
        Try
            xArquivo = "RelatoriosCompraProdutos.html"

            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", xArquivo, "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Erro: " & ex.Message)
        End Try
    End Sub

    Private Sub ChkBonificados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBonificados.CheckedChanged
        ' The bonus filter changes the query, so the grid is cleared the same way as for the
        ' supplier box and old rows are not shown under the new setting.
        ConfiguraFornecedor()
    End Sub

    Private Sub GridControlLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControlLojas.Click

    End Sub

    Private Sub GridView5_MasterRowCollapsed(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles GridView5.MasterRowCollapsed

    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' A right click toggles between collapsing and expanding all store groups;
            ' ExpandirLojas records which action comes next.
            If e.Button = MouseButtons.Right Then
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

End Class
