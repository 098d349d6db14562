' A report form that lists, for a chosen date-and-time range and set of stores, the quantity and
' value of products sold to each client. The client column is always a grid grouping level. The
' store, company, date and coupon levels are added or dropped by four check boxes. PageLoad sets
' up the defaults and then clears CarregandoTela, which lets ConfiguraColuna rebuild the grid
' grouping whenever a check box changes. The filter button runs CarregaRelatorio. It builds a
' SELECT whose optional columns, GROUP BY and ORDER BY follow the same check boxes, then loads the
' result into GridControl1. Printing and the three exports read the loaded GridView2 rows and the
' store and date tags left in ArmazenaLojaExporta and ArmazenaDataExporta by the last filter.
Partial Public Class FRM_Relatorio_Produto_Vendido_Funcionario_Empresa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' PageLoad returns False only when an exception was caught during setup, so in that case the
    ''' form closes at once instead of opening half configured.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() Then
                Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        Dim bRetorno As Boolean = False

        ' The routine, form and program names are stored on UsarCLS before the work starts, as
        ' context for the error report made in the Catch below.
        UsarCLS.RotinaErro = "PageLoad"

        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Consumo Funcionario por Empresa"
            UsarCLS.ExeProgramaErro = "TalraRel"

            Me.Cursor = Cursors.WaitCursor

            Call LimpaTxtTela()

            ' The logo is loaded only when its file exists, so a missing file does not raise an
            ' error and close the form.
            If IO.File.Exists(UsarCLS.Config_Geral_Logo_Caminho) Then
                PictureBox1.Image = Image.FromFile(UsarCLS.Config_Geral_Logo_Caminho)
            End If

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' carrega todas as lojas
            If Licenca_Multilojas = True Then
                ' With the multi-store licence, the store level is on and the store grid is filled
                ' for selection. Otherwise the store choice is hidden and CarregaRelatorio filters
                ' by UsarCLS.ConfigLoja alone.
                chkLoja.Checked = True
                chkLoja.Visible = True
                Call CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Checked = False
                chkLoja.Visible = False
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Default layout groups by company and date but not by coupon. ConfiguraColuna and the
            ' query both read these same check boxes.
            chkEmpresa.Checked = True
            chkData.Checked = True
            chkCupom.Checked = False

            ' Sets every store row's Marcar cell to ArmazenaMarcado and flips the flag, so the
            ' button's next click does the opposite.
            Call TickMarcadoOuNao()

            ' ConfiguraColuna does nothing while CarregandoTela is True, so clearing it here lets
            ' the call below apply the default grouping.
            CarregandoTela = False

            Call ConfiguraColuna()

            bRetorno = True
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return bRetorno

    End Function

    Private Sub LimpaTxtTela()
        Try
            ' The date is round-tripped through its short date text to drop the time part. Start
            ' and end hours of 00:00:00 and 23:59:59 make the default range cover the whole of
            ' today.
            txtDataInicio.DateTime = CType(DateAndTime.Now.ToShortDateString, Date)
            txtHoraInicio.Time = CType("00:00:00", DateTime)
            txtDataFim.DateTime = CType(DateAndTime.Now.ToShortDateString, Date)
            txtHoraFim.Time = CType("23:59:59", DateTime)

        Catch EX As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' carrega relatorio
            Call CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Validates the range and the store choice, builds the grouped SQL and fills GridControl1.
    ''' Returns True once the grid loads, even with no rows, and False on any validation stop, load
    ''' failure or exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim ComandoStr As String
        Dim iContLoja As Integer
        Dim DataInicio As String
        Dim DataFim As String
        Dim bRetorno As Boolean = False

        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try

            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Hours are compared only when both dates are the same day. For example, a range of
            ' 18:00 to 08:00 on one date is rejected, while different dates skip this check.
            If DateValue(txtDataInicio.Text) = DateValue(txtDataFim.Text) Then
                If TimeValue(txtHoraInicio.Text) > TimeValue(txtHoraFim.Text) Then
                    UsarCLS.MontaMsgBox("Hora Inicial menor que Hora Final !", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            ' Both store clauses are reset on every run so stores from a previous run never carry
            ' over.
            SelecaoLojaC = ""
            SelecaoLoja = ""

            ' With a single store, ConfigLoja 5 gives the clause "(P.Loja = 5" and the export tag
            ' "LJ05". The "00" format pads codes below 10.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(P.Loja = " & CStr(UsarCLS.ConfigLoja)
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else

                ' A store row counts as ticked when its Marcar cell displays "Checked". Ticking
                ' stores 3 and 12 yields "(P.Loja = 3 OR P.Loja = 12" and the tag "LJ03-12".
                For iContLoja = 0 To GridView5.DataRowCount - 1

                    If GridView5.GetRowCellDisplayText(iContLoja, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(P.Loja = " & GridView5.GetRowCellDisplayText(iContLoja, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(iContLoja, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR P.Loja = " & GridView5.GetRowCellDisplayText(iContLoja, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(iContLoja, "Código Loja")).ToString("00")
                        End If
                    End If

                Next
            End If

            ' An empty clause means no store was ticked, so nothing is queried.
            If SelecaoLojaC = "" Then
                UsarCLS.MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' The closing parenthesis is added only after the empty check. It keeps the OR list as
            ' one group, so the AND conditions in the WHERE apply to every listed store.
            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The export tag strips the slashes from the start and end date texts and joins them
            ' with "a". Exports and the print title use it to name their output.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' SelecaoLoja is the same clause without the P. alias, e.g. "(Loja = 3 OR Loja = 12)".
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")

            ' The label and wait cursor are shown and DoEvents lets them repaint before the query
            ' blocks the UI thread.
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Each bound is built from a date field and its hour field. The result is placed
            ' directly into the WHERE text as the range limits.
            DataInicio = Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, txtHoraInicio.Text)
            DataFim = Formata_DataRelatorios_Dados_ST(txtDataFim.Text, txtHoraFim.Text)

            ' Each optional SELECT column is added under the same check box as its GROUP BY and
            ' ORDER BY entry below. A non-aggregated column missing from the GROUP BY would make
            ' the query fail.
            ComandoStr = "SELECT "
            If chkLoja.Checked Then
                ComandoStr = ComandoStr & "	L.[Nome Loja], "
            End If

            If chkEmpresa.Checked Then
                ComandoStr = ComandoStr & "	C.[Nome Empresa], "
            End If

            ComandoStr = ComandoStr & "	C.[Código Cliente], "
            ComandoStr = ComandoStr & "	C.[Nome Cliente], "

            If chkData.Checked Then
                ComandoStr = ComandoStr & "	P.[Data/Hora Venda] 'Data Caixa', "
            End If

            If chkCupom.Checked Then
                ComandoStr = ComandoStr & "	P.[Nº Cupom], "
            End If

            ComandoStr = ComandoStr & "	P.[Código Produto], "
            ComandoStr = ComandoStr & "	P.[Nome Produto], "
            ' Quantidade sums the sold units, and Total sums quantity times price row by row. For
            ' example, rows of 2×5.00 and 1×5.00 give Quantidade 3 and Total 15.00. With date and
            ' coupon unticked, rows merge per client and product over the whole period.
            ComandoStr = ComandoStr & "	SUM(P.[Quantidade]) 'Quantidade', "
            ComandoStr = ComandoStr & "	SUM(P.[Quantidade] * P.[Preço]) 'Total' "
            ComandoStr = ComandoStr & "FROM "
            ComandoStr = ComandoStr & "	[Produto] P INNER JOIN "
            ' Clients are matched on both client code and client store. The outer join to Lojas
            ' keeps sales whose store has no Lojas row, leaving Nome Loja empty.
            ComandoStr = ComandoStr & "		Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "
            ComandoStr = ComandoStr & "	LEFT OUTER JOIN "
            ComandoStr = ComandoStr & "		Lojas L ON P.[Loja] = L.[Código Loja] "
            ComandoStr = ComandoStr & "WHERE "
            ' Both range limits are inclusive. Only rows with Composição equal to 0 are counted.
            ComandoStr = ComandoStr & "	P.[Data/Hora Venda] >= " & DataInicio & " AND P.[Data/Hora Venda] <= " & DataFim & " AND " & SelecaoLojaC & " AND P.[Composição] = 0 "
            ' The GROUP BY lists exactly the non-aggregated SELECT columns, in the same order and
            ' under the same check boxes. The date is grouped by the column itself, not its 'Data
            ' Caixa' alias.
            ComandoStr = ComandoStr & "GROUP BY "
            If chkLoja.Checked Then
                ComandoStr = ComandoStr & "	L.[Nome Loja], "
            End If

            If chkEmpresa.Checked Then
                ComandoStr = ComandoStr & "	C.[Nome Empresa], "
            End If

            ComandoStr = ComandoStr & "	C.[Código Cliente], "
            ComandoStr = ComandoStr & "	C.[Nome Cliente], "

            If chkData.Checked Then
                ComandoStr = ComandoStr & "	P.[Data/Hora Venda], "
            End If

            If chkCupom.Checked Then
                ComandoStr = ComandoStr & "	P.[Nº Cupom], "
            End If

            ComandoStr = ComandoStr & "	P.[Código Produto], "
            ComandoStr = ComandoStr & "	P.[Nome Produto] "
            ' Ordering follows the grouping sequence, so rows arrive already sorted by store,
            ' company, client, date and coupon.
            ComandoStr = ComandoStr & " ORDER BY "
            If chkLoja.Checked Then
                ComandoStr = ComandoStr & "	L.[Nome Loja], "
            End If

            If chkEmpresa.Checked Then
                ComandoStr = ComandoStr & "	C.[Nome Empresa], "
            End If

            ComandoStr = ComandoStr & "	C.[Código Cliente], "
            ComandoStr = ComandoStr & "	C.[Nome Cliente], "

            If chkData.Checked Then
                ComandoStr = ComandoStr & "	P.[Data/Hora Venda], "
            End If

            If chkCupom.Checked Then
                ComandoStr = ComandoStr & "	P.[Nº Cupom], "
            End If

            ComandoStr = ComandoStr & "	P.[Código Produto], "
            ComandoStr = ComandoStr & "	P.[Nome Produto]"

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoStr)

            ' A False result means the grid could not be loaded. The function then stops with
            ' False, and the Finally block still restores the label and cursor.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, ComandoStr, UsarCLS.TemWEB) = False Then
                UsarCLS.MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is not an error: the user is told, focus returns to the start date,
            ' and the function still returns True.
            If GridView2.DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            bRetorno = True
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        Finally
            ' The Finally block runs on every exit, including the Exit Function lines inside the
            ' Try, so the wait state never sticks.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        Return bRetorno

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape reaches this handler from child controls only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode

                Case Windows.Forms.Keys.Escape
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

    ''' <summary>
    ''' After each grouping change all groups are expanded, so the detail rows under the store,
    ''' company, client, date and coupon levels stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            Call PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs loaded rows. It wraps GridControl1 in a printable link with a page-number footer and
    ''' opens a modal preview. Returns True only if the preview was shown.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim bRetorno As Boolean = False

        UsarCLS.RotinaErro = "PrintRelatorio"

        Try
            If GridView2.DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Dim phf As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pfa As DevExpress.XtraPrinting.PageFooterArea
            ' arquiva object no link
            link.Component = GridControl1

            If Licenca_Multilojas = False Then
                TituloRelatorio = "Consumo de Funcionario por Empresa"
            Else
                ' The store tag becomes part of the title, e.g. "LJ03-12" turns into " Loja:03-12"
                ' appended to the base title.
                TituloRelatorio = "Consumo de Funcionario por Empresa" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' TituloRelatorio, the two date globals and Figura are all set before CreateDocument.
            ' That call raises CreatePageHeaderArea, which is handled by
            ' Link_CreateInnerPageHeaderArea.
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            pfa = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled in with the current page number and the page count.
            pfa.Content.Add("Página [Page #] of [Pages #]")
            pfa.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            phf = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pfa)
            Figura = PictureBox1.Image
            link.PageHeaderFooter = phf
            ' Margins are in hundredths of an inch, with the larger top margin above the report
            ' body.
            link.Margins.Bottom = 70
            link.Margins.Top = 110

            link.CreateDocument()
            link.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the preview window closes.
            link.PrintingSystem.Dispose()
            link.Dispose()
            bRetorno = True

        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return bRetorno

    End Function

    ''' <summary>
    ''' The handler removes itself on first run, so focus moves to the start date once, on the
    ''' form's first paint, and not on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidos_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call TickMarcadoOuNao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works as a toggle. If ArmazenaMarcado is True, every store is ticked, the caption becomes
    ''' "Desmarca Todas" and the flag turns False, so the next call unticks them all.
    ''' </summary>
    Private Sub TickMarcadoOuNao()
        Dim iCont As Integer

        Try

            For iCont = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(iCont, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The file name joins a fixed prefix with the date and store tags of the last filter plus the
    ''' extension. Excel export receives GridControl1, while HTML and text export receive GridView2.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsumoFuncionarioEmpresa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsumoFuncionarioEmpresa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsumoFuncionarioEmpresa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding every group in the store grid.
    ''' ArmazenaExpandeLoja remembers the current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ArmazenaExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four layout check boxes, so any change rebuilds the grouping.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkLoja.CheckedChanged, chkEmpresa.CheckedChanged, chkData.CheckedChanged, chkCupom.CheckedChanged
        Try
            ConfiguraColuna()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid grouping from the check boxes and empties the grid. The user must filter
    ''' again, because the query's columns depend on the same choices. Group indexes count up only
    ''' over ticked levels. For example, with only company and date ticked, company gets 0, client 1
    ''' and date 2.
    ''' </summary>
    Private Sub ConfiguraColuna()

        Dim iPosicaoCampoGrupo As Integer = 0
        Dim iPosicaoCampoOrdem As Integer = 0

        Try

            If CarregandoTela = False Then
                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()

                ' Clearing the data source leaves GridView2 with no rows, so print and export
                ' refuse to run until the next filter.
                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()

                ' campo loja
                If chkLoja.Checked Then
                    ColNomeLoja.Visible = True
                    ColNomeLoja.GroupIndex = iPosicaoCampoGrupo
                    ColNomeLoja.Group()
                    ColNomeLoja.Visible = False
                    iPosicaoCampoGrupo = iPosicaoCampoGrupo + 1
                Else
                    ColNomeLoja.Visible = False
                End If

                ' campo empresa
                If chkEmpresa.Checked Then
                    ColNomeEmpresa.Visible = True
                    ColNomeEmpresa.GroupIndex = iPosicaoCampoGrupo
                    ColNomeEmpresa.Group()
                    ColNomeEmpresa.Visible = False
                    iPosicaoCampoGrupo = iPosicaoCampoGrupo + 1
                Else
                    ColNomeEmpresa.Visible = False
                End If

                ' cliente
                ColNomeCliente.Visible = True
                ColNomeCliente.GroupIndex = iPosicaoCampoGrupo
                ColNomeCliente.Group()
                ColNomeCliente.Visible = False
                iPosicaoCampoGrupo = iPosicaoCampoGrupo + 1

                ' campo data
                If chkData.Checked Then
                    ColData.Visible = True
                    ColData.GroupIndex = iPosicaoCampoGrupo
                    ColData.Group()
                    ColData.Visible = False
                    iPosicaoCampoGrupo = iPosicaoCampoGrupo + 1
                Else
                    ColData.Visible = False
                End If

                ' cupom
                If chkCupom.Checked Then
                    ColCupom.Visible = True
                    ColCupom.GroupIndex = iPosicaoCampoGrupo
                    ColCupom.Group()
                    ColCupom.Visible = False
                    iPosicaoCampoGrupo = iPosicaoCampoGrupo + 1
                Else
                    ColCupom.Visible = False
                End If

                ' Detail columns get fixed positions 0 to 5 whatever grouping is active, and
                ' grouped columns are hidden from the row area by ShowGroupedColumns below.
                ColCodigoCliente.VisibleIndex = iPosicaoCampoOrdem
                iPosicaoCampoOrdem = iPosicaoCampoOrdem + 1
                ColHora.VisibleIndex = iPosicaoCampoOrdem
                iPosicaoCampoOrdem = iPosicaoCampoOrdem + 1
                ColCodigoProduto.VisibleIndex = iPosicaoCampoOrdem
                iPosicaoCampoOrdem = iPosicaoCampoOrdem + 1
                ColNomeProduto.VisibleIndex = iPosicaoCampoOrdem
                iPosicaoCampoOrdem = iPosicaoCampoOrdem + 1
                ColQuantidade.VisibleIndex = iPosicaoCampoOrdem
                iPosicaoCampoOrdem = iPosicaoCampoOrdem + 1
                ColTotal.VisibleIndex = iPosicaoCampoOrdem
                iPosicaoCampoOrdem = iPosicaoCampoOrdem + 1

                GridView2.OptionsView.ShowGroupedColumns = False

                GridView2.RefreshData()
                Application.DoEvents()
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
