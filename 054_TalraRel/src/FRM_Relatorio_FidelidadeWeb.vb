' Shows a loyalty points statement for a chosen date range in a grid, with optional grouping, a
' print preview and file exports. Filtering sends the start and end date texts to
' FidelidadeWebMetodos.ConsultarExtrato, copies each returned item into a DataTable of string
' columns, and binds it to GridControl1, whose view is GridView2. The grouping checkboxes rebuild
' GridView2's grouping through FrmColuna, but only after FrmLoad has cleared the CarregandoTela
' flag. Printing and every export first check that GridView2 has rows. A separate store grid,
' GridViewLojas, has a mark-all toggle and a right-click expand/collapse toggle.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes.Config

Public Class FRM_Relatorio_FidelidadeWeb

    ''' <summary>
    ''' Tracks whether the GridViewLojas groups are currently expanded, so that each right click
    ''' does the opposite of the last one.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True           ' Variavel para controlar Expande e Contrai Loja

    Dim SelecaoLojaC As String = Nullo
    Dim SelecaoLoja As String = Nullo

    ''' <summary>
    ''' Stays True until FrmLoad reaches its end, so FrmColuna and ConfiguraColunas skip regrouping
    ''' while the form is still initializing.
    ''' </summary>
    Dim CarregandoTela As Boolean = True

    ''' <summary>
    ''' Both values are concatenated into the export file names, and ArmazenaLojaExporta also goes
    ''' into the print title when the multi-store licence is on.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    ''' <summary>
    ''' Holds a check value for each row of the unbound colCheck column, indexed by list source row.
    ''' </summary>
    Dim arraySelectedRows As New ArrayList
    ''' <summary>
    ''' True while every store row is marked; it decides whether btMarcarTodos marks or unmarks the
    ''' rows.
    ''' </summary>
    Dim btnTodasLojas As Boolean = False
    Dim btnTodosSubgrupos As Boolean = False
    ''' <summary>
    ''' The skin assembly is registered first; if FrmLoad reports failure the form closes instead of
    ''' calling FrmEvento.
    ''' </summary>
    Private Sub FRM_Relatorio_FidelidadeWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If FrmLoad() = True Then FrmEvento() Else Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every step in the Try block completes; on an exception the message is
    ''' shown and the cursor is still restored in Finally.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            FormularioProgramaErro = "Relatorio Consumo Fidelidade"
            ExeProgramaErro = "TalraRel"
            Me.Cursor = Cursors.WaitCursor

            Call FrmErase()                                        ' Aqui ele limpa os campos.

            ' The logo is loaded only when the file exists, and PictureBox1.Image later becomes
            ' Figura for the printed report.
            If System.IO.File.Exists(Config_Geral_Logo_Caminho) Then PictureBox1.Image = Image.FromFile(Config_Geral_Logo_Caminho)

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' From this point, changes to the grouping checkboxes rebuild the grid grouping.
            CarregandoTela = False
            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FrmErase()                                              ' Sub do Limpar Tela

        Try
            ' Converting through ToShortDateString and CDate drops the time of day, so both
            ' editors default to today at midnight.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Try
            Call FiltrarRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any exception here reaches btnFiltrar_Click, which swallows it, so a failed query leaves the
    ''' previous grid contents in place. An empty result binds an empty table, and printing and
    ''' exporting then refuse with "Lista sem dados !".
    ''' </summary>
    Private Sub FiltrarRelatorio()
        Dim FidelidadeWebMetodos As New FidelidadeWebClasses.FidelidadeWebMetodos(ComCLS)
        ' The order matters: index 0 carries the start date and index 1 the end date, both as the
        ' editors' display text.
        Dim Datas As New List(Of String)
        Datas.Add(txtDataInicio.Text)
        Datas.Add(txtDataFim.Text)
        Dim tabelaExtrato As New DataTable
        tabelaExtrato.Columns.Add(New DataColumn("NumeroDocumentoVenda", GetType(String)))
        tabelaExtrato.Columns.Add(New DataColumn("Cpf", GetType(String)))
        tabelaExtrato.Columns.Add(New DataColumn("DataVenda", GetType(String)))
        tabelaExtrato.Columns.Add(New DataColumn("PontosConcedidos", GetType(String)))
        tabelaExtrato.Columns.Add(New DataColumn("PontosUtilizados", GetType(String)))
        tabelaExtrato.Columns.Add(New DataColumn("PontosCancelados", GetType(String)))
        For Each item As FidelidadeWebClasses.ItensExtrato In FidelidadeWebMetodos.ConsultarExtrato(Datas)
            Dim row As DataRow
            row = tabelaExtrato.NewRow
            row("NumeroDocumentoVenda") = item.NumeroDocumentoVenda
            row("Cpf") = item.Cpf
            ' Every column is typed String, so the points values are stored as text and DataVenda
            ' is converted explicitly with ToString.
            row("DataVenda") = item.DataVenda.ToString
            row("PontosConcedidos") = item.PontosConcedidos
            row("PontosUtilizados") = item.PontosUtilizados
            row("PontosCancelados") = item.PontosCancelados

            tabelaExtrato.Rows.Add(row)
        Next
        ' Replacing the DataSource discards the results of any earlier filter.
        GridControl1.DataSource = tabelaExtrato
    End Sub

#Region "Eventos"
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
                e.Handled = False
            End If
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
    ''' Runs after each regrouping so that every group opens expanded and no rows stay hidden inside
    ''' collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridViewLojas.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub btnMenuImprime_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

#Region "MEUS METODOS"
    ''' <summary>
    ''' Returns True only after the modal preview dialog closes without error; an empty grid shows a
    ''' message and returns False. Shared variables for the title, dates and logo are filled before
    ''' CreateDocument so the page header handler can read them while the document is built.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try
            If GridView2.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Lista sem dados !", 1, paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            link.Component = GridControl1
            ' With the multi-store licence, "LJ" in ArmazenaLojaExporta becomes " Loja:", so "LJ1"
            ' gives the title "Venda por Hora Loja:1".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Venda por Hora"
            Else
                TituloRelatorio = "Venda por Hora" + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The handler is attached before CreateDocument, because the marginal header is drawn
            ' while the document is generated.
            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is the current page number and [Pages #] is the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Far
            Dim pageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)
            ' When no logo file was found, PictureBox1.Image is Nothing and so Figura is Nothing
            ' too.
            Figura = DirectCast(PictureBox1.Image, Bitmap)
            link.PageHeaderFooter = pageHeaderFooter
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Right = 5
            link.Margins.Left = 5
            link.CreateDocument()
            link.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the preview closes.
            link.PrintingSystem.Dispose()
            link.Dispose()
            PrintRelatorioFRM = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The handler removes itself on the first paint, so focus moves to the start date only once,
    ''' after the form is visible.
    ''' </summary>
    Private Sub FRM_Relatorio_FidelidadeWeb_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_Relatorio_FidelidadeWeb_Paint
            Call LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            ' The Excel export takes GridControl1, while the HTML and TXT exports take GridView2.
            ' Each one proposes the default reports folder and a name made of "RLTFluxoPessoa",
            ' the date, the store and the extension.
            If GridView2.DataRowCount > 0 Then
                Call ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" + ArmazenaDataExporta + ArmazenaLojaExporta + ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                Call ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" + ArmazenaDataExporta + ArmazenaLojaExporta + ".html", "Arquivos Texto (*.html)|*.html")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                Call ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTFluxoPessoa" + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups, flipping
    ''' ArmazenaExpandeLoja to match.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridViewLojas.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    Me.GridViewLojas.CollapseAllGroups()
                    ArmazenaExpandeLoja = False

                Else
                    Me.GridViewLojas.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears GridView2's grouping, then regroups in a fixed order (DataVenda, Cpf,
    ''' NumeroDocumentoVenda), giving each checked column the next GroupIndex. With Cpf and document
    ''' number checked, Cpf gets 0 and NumeroDocumentoVenda gets 1. Because the grid is unbound
    ''' first, results disappear until FiltrarRelatorio binds them again.
    ''' </summary>
    Private Sub FrmColuna()
        Try
            If CarregandoTela = False Then

                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                ' Lets the "please wait" label and the wait cursor repaint before the regrouping
                ' work starts.
                Application.DoEvents()

                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()

                Dim ColunaOrdem As Integer
                Dim ColunaAgrupamento As Integer
                ColunaOrdem = 0
                ColunaAgrupamento = 0
                ' Each column is made visible only long enough to be grouped, then hidden, so the
                ' grouped field shows only in the group rows.
                If chkColAgrupamentoDataVenda.Checked = True Then DataVenda.Visible = True : DataVenda.GroupIndex = ColunaOrdem : Me.DataVenda.Group() : DataVenda.Visible = False : ColunaOrdem = ColunaOrdem + 1
                If chkColAgrupamentoCpf.Checked = True Then Cpf.Visible = True : Cpf.GroupIndex = ColunaOrdem : Me.Cpf.Group() : Cpf.Visible = False : ColunaOrdem = ColunaOrdem + 1
                If chkColAgrupamentoNumeroDocumento.Checked = True Then NumeroDocumentoVenda.Visible = True : NumeroDocumentoVenda.GroupIndex = ColunaOrdem : Me.NumeroDocumentoVenda.Group() : NumeroDocumentoVenda.Visible = False : ColunaOrdem = ColunaOrdem + 1

                GridView2.OptionsView.ShowGroupedColumns = False

                Me.GridView2.RefreshData()
                Application.DoEvents()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Handles the Cpf and document checkboxes; the DataVenda checkbox has its own handler, and all
    ''' three lead to FrmColuna.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColAgrupamentoCpf.CheckedChanged, chkColAgrupamentoNumeroDocumento.CheckedChanged
        Try
            FrmColuna()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Outside loading, unbinds the grid and clears its grouping and group summaries. The steps
    ''' after the If run even while loading, ending with FrmEvento.
    ''' </summary>
    Private Sub ConfiguraColunas(ByVal Display As String)
        Try
            If CarregandoTela = False Then
                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()

                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()
                GridView2.GroupSummary.Clear()

                Dim Loja, Etapa, ColunaAgrupamento As Integer

                Loja = 0 : Etapa = 0 : ColunaAgrupamento = 0

            End If
            GridView2.OptionsView.ShowGroupedColumns = False

            Me.GridView2.RefreshData()
            GridView2.BestFitColumns()
            FrmEvento()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Writes Value into the "Marcar" cell of every data row of GridViewLojas, then sets the button
    ''' caption to offer the opposite action.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            Dim I As Integer
            For I = 0 To GridViewLojas.DataRowCount - 1
                GridViewLojas.SetRowCellValue(I, "Marcar", Value)
            Next I
            btnTodasLojas = Value
            If btnTodasLojas = True Then btMarcarTodos.Text = "[ ] Desmarcar" Else btMarcarTodos.Text = "[x] Marcar"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads and writes colCheck through arraySelectedRows by list source index. A row beyond the
    ''' list's length reads as False, and writes to it are dropped.
    ''' </summary>
    Private Sub GridViewSubgrupos_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
        If e.Column.Name = "colCheck" Then
            If (e.IsGetData) Then
                Try
                    e.Value = arraySelectedRows.Item(e.ListSourceRowIndex)
                Catch ex As Exception
                    e.Value = False
                End Try
            End If
            If (e.IsSetData) Then
                Try
                    arraySelectedRows.Item(e.ListSourceRowIndex) = e.Value
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips between marking and unmarking all store rows, based on btnTodasLojas.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        If Me.btnTodasLojas = False Then ClickadoLoja(True) Else ClickadoLoja(False)
    End Sub

    Private Sub OutlookPanelLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutlookPanelLojas.Click

    End Sub

    Private Sub OutlookPanelPeriodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutlookPanelPeriodo.Click

    End Sub
    Private Sub OutlookPanelSubgrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Unmarks every store row and resets the toggle button.
    ''' </summary>
    Private Sub chkGeral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClickadoLoja(False)
    End Sub

    ''' <summary>
    ''' Regroups the grid whenever the sale date grouping box changes.
    ''' </summary>
    Private Sub chkColAgrupamentoDataVenda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColAgrupamentoDataVenda.CheckedChanged
        FrmColuna()
    End Sub
End Class
