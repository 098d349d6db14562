''' <summary>
''' Builds a report of product quantities sold per company over a date range for one or more stores,
''' shows it in a grouped grid, and lets the user print it or export it to Excel, HTML or text. On
''' load the form sets both dates to today and, under the multi-store licence, fills the store grid
''' (otherwise it hides that panel); it then clears the store ticks and lays out the result
''' grouping. The filter button checks the period, turns the ticked stores into an OR condition,
''' runs one aggregate SQL query and binds the result to GridControl1. The store codes and dates
''' captured at filter time are kept in fields, so later printing and exporting use them for titles
''' and file names even if the date boxes have changed since.
''' </summary>
Public Class FRM_Relatorio_Produto_Vendido_Empresa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis Globais"
    ''' <summary>
    ''' Value that TickMarcadoOuNao writes into every store row's Marcar cell on its next call; it
    ''' flips after each call. It starts False, so the call during load clears all ticks and the
    ''' first button click ticks them all.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Records whether the store grid's groups are expanded, so each right-click does the opposite
    ''' of the last one.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' SQL condition over the ticked stores, rebuilt on every filter, e.g. "(P.Loja = 1 OR P.Loja =
    ''' 3)".
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    ''' <summary>
    ''' Copy of SelecaoLojaC with the "P." prefixes removed, e.g. "(Loja = 1 OR Loja = 3)".
    ''' </summary>
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' Stays True until PageLoad is nearly done; ConfiguraColuna exits at once while it is set.
    ''' </summary>
    Dim CarregandoTela As Boolean = True
    ''' <summary>
    ''' Date part of export file names: "DT", the start date text without slashes, "a", then the end
    ''' date text without slashes.
    ''' </summary>
    Dim ArmazenaDataExporta As String

    ''' <summary>
    ''' Store part of export file names: "LJ" followed by each store code padded to two digits and
    ''' joined by "-", e.g. stores 1 and 12 give "LJ01-12".
    ''' </summary>
    Dim ArmazenaLojaExporta As String
    ''' <summary>
    ''' Start and end date texts captured at filter time, which printing reuses for the header
    ''' dates.
    ''' </summary>
    Dim DataInicioFiltro As String
    Dim DataFimFiltro As String
#End Region

    ''' <summary>
    ''' If PageLoad returns False the form closes instead of being shown.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() Then
                System.Windows.Forms.Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step ran; on an exception it reports and logs the error
    ''' and returns False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Total Refeicao por Empresa"
            UsarCLS.ExeProgramaErro = "TalraRel"
            Me.Cursor = Cursors.WaitCursor
            LimpaTxtTela()
            If System.IO.File.Exists(UsarCLS.Config_Geral_Logo_Caminho) Then
                PictureBox1.Image = Image.FromFile(UsarCLS.Config_Geral_Logo_Caminho)
            End If
            ' The date boxes stay disabled while the store grid is loading.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' ArmazenaMarcado is still False here, so this clears every store tick and sets the
            ' button caption to "Marca Todas".
            TickMarcadoOuNao()
            ' Must be cleared before ConfiguraColuna runs, or that call would return without
            ' building the grouping.
            CarregandoTela = False
            ConfiguraColuna()
            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try
            ' Both boxes get today's date; the time part is dropped by the short date text.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the query has run and the grid is loaded, even with zero rows; it returns
    ''' False on an invalid period, when no store is chosen, or when loading fails.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Dim comando As String
        Dim DataHoraFim As String
        Dim DataHoraInicio As String
        Try

            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            SelecaoLojaC = ""
            SelecaoLoja = ""
            ' Without the multi-store licence, only the configured store is used and the store
            ' grid is ignored.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(P.Loja = " & CLng(UsarCLS.ConfigLoja).ToString()
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                Dim i As Integer
                For i = 0 To GridView5.DataRowCount - 1
                    ' A row counts as chosen when its Marcar cell displays the text "Checked".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            ' Tracing ticked codes 1 and 3: the condition becomes "(P.Loja = 1 OR
                            ' P.Loja = 3" and the export text becomes "LJ01-03"; the closing
                            ' parenthesis is added after the loop.
                            SelecaoLojaC = "(P.Loja = " & CLng(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString()
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC + " OR P.Loja = " &
                            CLng(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString()
                            ArmazenaLojaExporta &= "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If
            ' An empty condition means no store was ticked, so no query is run.
            If SelecaoLojaC = "" Then
                UsarCLS.MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            ' The parentheses keep the OR group apart from the date and Composição conditions that
            ' are joined to it with AND.
            SelecaoLojaC &= ")"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            DataInicioFiltro = txtDataInicio.Text
            DataFimFiltro = txtDataFim.Text

            ' Captured only after validation succeeds, so exports name files by the last
            ' successful filter.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" &
               Replace(txtDataFim.Text, "/", "")
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()
            ' Start is padded with 00:00:00 and end with 23:59:59 so both whole days are inside
            ' the range.
            DataHoraInicio = UsarCLS.Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, "00:00:00")
            DataHoraFim = UsarCLS.Formata_DataRelatorios_Dados_ST(txtDataFim.Text, "23:59:59")
            ' Sums Quantidade per store name, company, product code and product name. The inner
            ' join to Clientes on client code and client store drops sales without a matching
            ' client. The left join keeps sales whose store is missing from Lojas, with a null
            ' store name. Only rows with Composição = 0 are counted.
            comando = "SELECT "
            comando &= vbTab & "L.[Nome Loja], "
            comando &= "    C.[Nome Empresa], "
            comando &= "    P.[Código Produto], "
            comando &= "    P.[Nome Produto], "
            comando &= "    SUM(P.Quantidade) 'Quantidade' "
            comando &= "FROM "
            comando &= "    [Produto] P INNER JOIN"
            comando &= vbTab & vbTab & "Clientes C ON P.[Código Cliente] = C.[Código Cliente]" & _
            " AND P.[Loja Cliente] = C.[Loja] "
            comando &= vbTab & "LEFT OUTER JOIN "
            comando &= vbTab & vbTab & "Lojas L ON P.[Loja] = L.[Código Loja] "
            comando &= "WHERE "
            comando &= "    P.[Data/Hora Venda] >= " & DataHoraInicio & " AND P.[Data/Hora Venda] <= " &
                          DataHoraFim & " AND " & SelecaoLojaC & " AND P.[Composição] = 0 "
            comando &= "GROUP BY "
            comando &= vbTab & "L.[Nome Loja], "
            comando &= "    C.[Nome Empresa], "
            comando &= "    P.[Código Produto], "
            comando &= "    P.[Nome Produto]"
            ' The full query text is written to a file before it runs.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", comando)
            ' On load failure a message is shown and the Finally block hides the progress
            ' indicator.
            If Not (CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, comando, UsarCLS.TemWEB)) Then
                UsarCLS.MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' Finding no rows is reported, but the method still returns True.
            If GridView2.DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If
            CarregaRelatorio = True
        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form, the same as the exit button.
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Each regroup of the result grid leaves all groups expanded.
            GridView2.ExpandAllGroups()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows a preview of GridControl1 with a custom page header and a page-number footer; it stops
    ''' early with a message when the grid has no rows.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        UsarCLS.RotinaErro = "PrintRelatorio"
        Dim link As DevExpress.XtraPrinting.PrintableComponentLink
        Try
            If GridView2.DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            link = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            link.Component = GridControl1
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Total Refeicao por Empresa"
            Else
                ' Shows the stores from the last filter, e.g. "LJ01-03" becomes "Total Refeicao
                ' por Empresa Loja:01-03".
                TituloRelatorio = "Total Refeicao por Empresa" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' These use the dates from the last filter, not the current text of the date boxes.
            arzDataUmRelatorio = DataInicioFiltro
            arzDataDoisRelatorio = DataFimFiltro
            Dim footer As DevExpress.XtraPrinting.PageFooterArea
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            footer = New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] and [Pages #] are filled with the current page number and the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim ps As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)
            ' The title, dates and logo are assigned before CreateDocument builds the pages.
            Figura = PictureBox1.Image
            link.PageHeaderFooter = ps
            link.Margins.Bottom = 70
            ' The top margin is larger than the bottom one to leave room for the header area.
            link.Margins.Top = 110
            link.CreateDocument()
            link.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so the printing objects are released only after the
            ' preview closes.
            link.PrintingSystem.Dispose()
            link.Dispose()
            PrintRelatorioFRM = True
        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' This runs on the first paint only and sends focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself before setting focus, so later repaints do not pull focus
            ' back to the start date.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidos_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            TickMarcadoOuNao()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current ArmazenaMarcado value into every store row, then flips it and sets the
    ''' caption to name the next action.
    ''' </summary>
    Private Sub TickMarcadoOuNao()
        Try
            Dim i As Integer
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The file name joins the fixed prefix with the date and store parts, e.g.
    ''' "RLTTotalRefeicaoEmpresaDT…a…LJ01-03.xls"; Excel export is given GridControl1, while the
    ''' HTML and text exports are given GridView2.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\",
                 "RLTTotalRefeicaoEmpresa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\",
                 "RLTTotalRefeicaoEmpresa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\",
              "RLTTotalRefeicaoEmpresa" & ArmazenaDataExporta &
            ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' A right-click collapses or expands all store groups, using the stored flag rather
            ' than the grid's current state.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles chkLoja.CheckedChanged
        Try
            ConfiguraColuna()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the result grid's grouping: store name becomes group 0 when chkLoja is ticked and
    ''' company comes next; otherwise company is group 0. Code, product and quantity then get
    ''' visible positions 0, 1 and 2.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            If CarregandoTela Then
                Exit Sub
            End If
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()
            ' Unbinding the data means the current results disappear, and the user must filter
            ' again after changing the grouping.
            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()
            Dim TotalGroup As Integer = 0
            Dim TotalColunaExibe As Integer = 0
            If chkLoja.Checked Then
                ' The column is made visible before grouping and hidden again afterwards; with
                ' ShowGroupedColumns off, it appears only as a group row.
                ColNomeLoja.Visible = True
                ColNomeLoja.GroupIndex = TotalGroup
                ColNomeLoja.Group()
                ColNomeLoja.Visible = False
                TotalGroup += 1
            Else
                ColNomeLoja.Visible = False
            End If
            ColNomeEmpresa.Visible = True
            ColNomeEmpresa.GroupIndex = TotalGroup
            ColNomeEmpresa.Group()
            ColNomeEmpresa.Visible = False
            TotalGroup += 1
            ColCodigo.VisibleIndex = TotalColunaExibe
            TotalColunaExibe += 1
            ColProduto.VisibleIndex = TotalColunaExibe
            TotalColunaExibe += 1
            ColQuantidade.VisibleIndex = TotalColunaExibe
            TotalColunaExibe += 1
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            System.Windows.Forms.Application.DoEvents()
        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
