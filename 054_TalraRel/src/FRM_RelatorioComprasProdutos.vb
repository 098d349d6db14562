' Builds a purchase-by-product report screen. The user picks a date range, the stores (when the
' multi-store licence flag is on) and options for supplier grouping and bonus status, and Filtrar
' turns these into an EXEC of a stored procedure whose result fills GridControl1 through
' GridView2. Load runs PageLoad, which sets both dates to today, fills or hides the store list,
' unchecks every store row and applies the grouping layout through ConfiguraFornecedor. Toggling
' the supplier or bonus checkbox runs ConfiguraFornecedor again, which clears the grid, so Filtrar
' must run again before any data shows. The loaded grid then feeds a print preview with a custom
' header and page footer, and exports to Excel, HTML and text.
Option Explicit On
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports TalraRel.FuncoesDados
Imports ClassesDraveDex.Configuracoes

Public Class FRM_RelatorioComprasProdutos
    ''' <summary>
    ''' Next value the select-all button applies. It starts False, so the MarcaDesmarca call in
    ''' PageLoad unchecks every store, and each later call flips it.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded. It starts True, so the first right-click on
    ''' the store list collapses them.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim PodeFechar As Boolean
    Dim FocoInicial As Boolean = False
    ''' <summary>
    ''' Store filter built by Filtrar and cleared at each run. SelecaoLojasC uses the C. alias, and
    ''' SelecaoLojas holds the same text with the alias replaced by the full table name.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

#Region "Inicia Tela"

    ''' <summary>
    ''' Returns True only when every setup step finishes. On any exception the error is shown and
    ''' logged, False is returned, and the Load handler then closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try
            FormularioProgramaErro = "Relatorio Compras Produtos"
            ExeProgramaErro = "SelleRio Office"

            ' Dates are reset before the store grid is loaded, so both fields start at today.
            LimpaCampos()

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' The date fields stay disabled while the store list loads. If loading throws, they
            ' remain disabled, but the failed PageLoad closes the form anyway.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store licence the store panel is hidden, and Filtrar later filters
            ' on ConfigLoja alone.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' With MarcarTodos still False, this unchecks all store rows and sets the button to
            ' offer checking them all.
            MarcaDesmarca()

            ' Applies the grouping that matches the initial state of the supplier checkbox.
            ConfiguraFornecedor()

            Me.Cursor = System.Windows.Forms.Cursors.Default


            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' The short date string is converted back to a DateTime, so both fields get today at
            ' midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the period is invalid, no store is chosen, the grid load fails or an
    ''' exception occurs. It returns True after a successful load, even when no rows came back.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            Dim strSQL As String
            Dim i As Integer

            Dim Comando1 As String
            Dim Comando2 As String

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor


            ' Leaves early and restores the cursor that was just set to wait, so the user can
            ' correct the start date.
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                txtDataInicio.Focus()
                Exit Function
            End If

            SelecaoLojasC = ""
            SelecaoLojas = ""

            If Licenca_Multilojas Then
                ' Collects each row whose Marcar cell displays Checked into an OR chain. For
                ' stores 1 and 3 this gives (C.Loja =1 or C.Loja =3 until the closing parenthesis
                ' is added below.
                For i = 0 To GridView5.DataRowCount - 1
                    If (GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked") Then
                        If (SelecaoLojasC = "") Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            Else
                ' Single-store installs always filter on the configured store, so the empty check
                ' below can only trigger in multi-store mode.
                SelecaoLojasC = "(C.Loja =" & ConfigLoja
            End If

            ' With no checked store the string stays empty, the query is not run and focus moves
            ' to the store grid.
            If SelecaoLojasC = "" Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closing the parenthesis keeps the OR chain as one condition. Continuing the example,
            ' SelecaoLojas becomes ([Pedidos Compras Entregues].Loja =1 or [Pedidos Compras
            ' Entregues].Loja =3).
            SelecaoLojasC = SelecaoLojasC & ")"
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "[Pedidos Compras Entregues].")


            lblAguarde.Visible = True

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' DoEvents lets the waiting label and cursor repaint before the blocking work starts.
            Application.DoEvents()

            ' The range covers whole days, from 00:00:00 on the first date to 23:59:59 on the
            ' last.
            arzDataUmRelatorio = Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, " 00:00:00")
            arzDataDoisRelatorio = Formata_DataRelatorios_Dados_ST(txtDataFim.Text, " 23:59:59")

            If ChkFornecedor.Checked Then
                Comando1 = "[Pedidos Compras Entregues].[Código Produto]," _
                          & "ISNULL([Nome Produto], 'PRODUTO DELETADO') [Nome Produto]," _
                          & "[Unidade Compra]," _
                          & "[Pedidos Compras Entregues].Grupo," _
                          & "[Pedidos Compras Entregues].Subgrupo," _
                          & "[Pedidos Compras Entregues].Fornecedor," _
                          & "sum([Quantidade Entregue]) 'Quantidade'," _
                          & "sum([Quantidade Entregue]*preço) 'Valor' "

                Comando2 = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,[Pedidos Compras Entregues].Fornecedor"
            Else
                Comando1 = "[Pedidos Compras Entregues].[Código Produto]," _
                          & "ISNULL([Nome Produto], 'PRODUTO DELETADO') [Nome Produto]," _
                          & "[Unidade Compra]," _
                          & "[Pedidos Compras Entregues].Grupo," _
                          & "[Pedidos Compras Entregues].Subgrupo," _
                          & "sum([Quantidade Entregue]) 'Quantidade',sum([Quantidade Entregue]*preço) 'Valor' "

                Comando2 = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo"
            End If

            strSQL = ""
            strSQL = strSQL & "select  " & Comando1

            strSQL = strSQL & " From [Pedidos Compras Entregues] "

            strSQL = strSQL & " LEFT OUTER JOIN"
            strSQL = strSQL & " Estoque ON [Pedidos Compras Entregues].[Código Produto] = Estoque.[Código Produto] AND [Pedidos Compras Entregues].Loja = Estoque.Loja"

            strSQL = strSQL & " Where "

            If ChkBonificados.Checked And Not ChkNaoBonificados.Checked Then
                strSQL = strSQL & " Bonificado=1 and "
            ElseIf Not ChkBonificados.Checked And ChkNaoBonificados.Checked Then
                strSQL = strSQL & " Bonificado=0 and "
            End If

            strSQL = strSQL & "  Deletado=0 and [Data Entrega]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Entrega]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas

            strSQL = strSQL & " group by " & Comando2

            ' The command actually run is this stored procedure call. It passes the start and end
            ' dates formatted with dashes, then the supplier, bonus and non-bonus flags through
            ' crtBooleano. The store condition goes last as a quoted string literal, with any
            ' single quotes doubled so it stays one argument.
            strSQL = "EXEC [Proc_Rel_15_CompraProdutos] " & Formata_Data_Dados_ST(txtDataInicio.Text, "-", False) & _
                "," & Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & _
                "," & crtBooleano(ChkFornecedor.Checked) & _
                "," & crtBooleano(ChkBonificados.Checked) & _
                "," & crtBooleano(ChkNaoBonificados.Checked) & _
                ",'" & Replace(SelecaoLojas, "'", "''") & "'"

            ' The final command text is written to a fixed file before it is executed.
            Grava_Arquivo_Texto("c:\ms\dravedex\comando.txt", strSQL)

            ' If loading fails, the waiting label and cursor are reset and the function returns
            ' False.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, strSQL, Config.TemWEB) Then
                lblAguarde.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Function
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default

            ' An empty result is reported to the user but still counts as success.
            If (GridView2.DataRowCount = 0) Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
                Me.txtDataInicio.Focus()
            End If

            Filtrar = True

            lblAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default

            Application.DoEvents()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form through FechaTela, which also resets the dates.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then FechaTela() : e.Handled = False : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Dates are reset before closing, and any error raised while closing is swallowed.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Registers the custom skin assembly with the skin manager, then runs PageLoad. A failed setup
    ''' closes the form straight away.
    ''' </summary>
    Private Sub FRM_RelatorioComprasProdutos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

        If Not PageLoad() Then
            Me.Close()
            Exit Sub
        End If
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

#End Region

#Region "Lista Produtos"

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Unbinds the result grid; ConfiguraFornecedor does the same inline.
    ''' </summary>
    Sub LimpaProdutos()
        GridControl1.DataSource = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Keeps every group of the result grid open whenever grouping changes, for example after
    ''' ConfiguraFornecedor regroups the columns.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Does the same for the store list. The right-click toggle in GridView5_MouseDown can collapse
    ''' them again.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

#Region "Imprime Produtos"

    ''' <summary>
    ''' Nothing is printed while the grid is empty. Otherwise a preview is built from GridControl1
    ''' itself, so it follows the grid's current grouping.
    ''' </summary>
    Public Sub ImprimeProdutos()
        If (GridView2.DataRowCount = 0) Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Try
            Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            printableComponentLink1.Component = GridControl1


            ' Title, dates and logo go into shared values before the header handler is attached,
            ' because that handler runs while CreateDocument builds the pages. arzDataUmRelatorio
            ' now holds the display text, replacing the value Filtrar formatted for the query.
            TituloRelatorio = "Compra de produtos"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
            ' In the footer text, [Page #] is the page number and [Pages #] is the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' The header slot is Nothing. Only the footer comes from this object, and the header
            ' area comes from the handler.
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)

            Figura = PictureBox1.Image

            printableComponentLink1.PageHeaderFooter = phf
            printableComponentLink1.Margins.Bottom = 5
            printableComponentLink1.Margins.Top = 5
            printableComponentLink1.Margins.Right = 5
            printableComponentLink1.Margins.Left = 5

            printableComponentLink1.CreateDocument()
            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the preview is closed.
            printableComponentLink1.ShowPreviewDialog()
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()

        Catch ex As Exception
            MsgBox("Erro: " + ex.Message)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

#End Region

    Private Sub FRM_RelatorioComprasProdutos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' This acts on the first paint only, so focus starts on the start date and is not
            ' pulled back when the form redraws.
            If Not FocoInicial Then
                FocoInicial = True
                txtDataInicio.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub

    Sub MarcaDesmarca()
        Dim i As Integer

        For i = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
        Next
        If MarcarTodos Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged
        ConfiguraFornecedor()
    End Sub

    ''' <summary>
    ''' Clears the result grid and regroups GridView2. With the supplier box checked it groups by
    ''' supplier, group and subgroup, otherwise by group and subgroup. Grouped columns are hidden
    ''' from the row area, and the code, product, quantity and value columns cannot be moved.
    ''' </summary>
    Sub ConfiguraFornecedor()
        lblAguarde.Visible = True

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Application.DoEvents()

        ' Unbinding first makes any loaded result disappear, so a new Filtrar is needed after
        ' changing an option.
        GridControl1.DataSource = Nothing

        If ChkFornecedor.Checked Then
            ColFornecedor.Visible = True
            ' ClearGrouping drops any earlier layout, so the indexes 0 to 2 set below are the only
            ' grouping levels.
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

            ColValor.OptionsColumn.AllowMove = False
            ColValor.OptionsFilter.AllowFilter = False

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()
        Else
            ' The supplier column is ungrouped and hidden first, then grouping restarts with group
            ' at level 0 and subgroup at level 1.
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

            ColValor.OptionsColumn.AllowMove = False
            ColValor.OptionsFilter.AllowFilter = False

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()
        End If

        lblAguarde.Visible = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Changing the bonus option also clears the grid through ConfiguraFornecedor. The grouping is
    ''' the same for either bonus state.
    ''' </summary>
    Private Sub ChkBonificados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBonificados.CheckedChanged
        ConfiguraFornecedor()
    End Sub

    Private Sub GridControlLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControlLojas.Click

    End Sub

    Private Sub GridView5_MasterRowCollapsed(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles GridView5.MasterRowCollapsed

    End Sub

    ''' <summary>
    ''' A right-click toggles all store groups between collapsed and expanded and records the state
    ''' in ExpandirLojas. Errors are ignored.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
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

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        ImprimeProdutos()
    End Sub

    ''' <summary>
    ''' Exports are refused while the grid is empty. The Excel export takes the grid control, while
    ''' the HTML and text exports below take the view.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If (GridView2.DataRowCount = 0) Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RelatoriosCompraProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            ' On failure the cursor is reset and the error is shown.
            Cursor = Cursors.Default
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Errors here only reset the cursor, with no message or log, unlike the Excel export.
    ''' </summary>
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        If (GridView2.DataRowCount = 0) Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosCompraProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        If (GridView2.DataRowCount = 0) Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosCompraProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Cursor = Cursors.Default
        End Try
    End Sub
End Class
