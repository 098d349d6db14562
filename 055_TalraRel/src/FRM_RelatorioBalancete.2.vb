' Builds a balance-sheet report form. On load it prepares the date filters, the default filter
' checkboxes and, under a multi-store licence, a store-selection grid. The filter button fills the
' results grid (GridControl2/GridView2) through AdicionaDadosBalancete. The menu buttons preview
' and print those rows, or export them to Excel, text or HTML, and each refuses when the grid has
' no data rows. The longer routines record their name in UsarCLS.RotinaErro before working, so
' UsarCLS.MontaMsgErro and MontaInsertErro can report and log which routine failed; the event
' handlers swallow exceptions silently.
Imports TalraRel.FuncoesDados
Imports TalraRel.ClassesMisterChef
Imports TalraRel.MDIPrincipal
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraPrintingLinks
Imports System.Drawing.Printing

Partial Public Class FRM_RelatorioBalancete
   Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If PageLoad reports failure, the form closes before it is used; any exception raised here is
    ''' discarded.
    ''' </summary>
    Private Sub FRM_RelatorioBalancete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                CloseFRM()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every setup step, including DimensionaTela, completes; exceptions are
    ''' shown and logged, and the Finally block restores the cursor even on the early exit that
    ''' skips the explicit reset.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        ' Recorded first so that any error reported below names this routine.
        UsarCLS.RotinaErro = "PageLoad"

        Try

            UsarCLS.FormularioProgramaErro = "Relatorio de Balancete"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"

            Cursor = Cursors.WaitCursor

            Call LimpaCampos()
            ' The date fields stay disabled while the rest of the setup runs and are enabled again
            ' only after the store and cash-withdrawal options have been configured.
            Me.txtDataFim.Enabled = False
            Me.txtDataInicio.Enabled = False

            ' Without the multi-store licence the store panel is hidden and the select-all
            ' checkbox disabled; with it, the store grid is loaded and ToNaLoja is applied to its
            ' view.
            If Licenca_Multilojas = False Then
                OutlookPanelLojas.Visible = False
                CheckEdit1.Enabled = False
            Else
                CarregaLojasRelatorios(GridControlLojas)
                OutlookPanelLojas.Visible = True
                CheckEdit1.Enabled = True
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            End If

            ' The cash-withdrawal (Sangria) option is offered only when the financial-control
            ' configuration is off.
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro = True Then
                Me.chkSangria.Visible = False
            Else
                Me.chkSangria.Visible = True
            End If
            Me.txtDataFim.Enabled = True
            Me.txtDataInicio.Enabled = True

            ' Default filters: despesas by emission date, receitas by cash date, cortesia and
            ' CVale excluded, and both plano de contas options on.
            chkdtEmissaoDespesas.Checked = True
            ChkDtCaixaReceita.Checked = True
            ChkSemCortesia.Checked = True
            ChkSemCVale.Checked = True
            Me.chkPlanodeContas1.Checked = True
            Me.chkPlanodeContas2.Checked = True

            ' A False from DimensionaTela leaves PageLoad False, which makes the Load handler
            ' close the form.
            If DimensionaTela(True) = False Then
                Exit Function
            End If

            Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' Replaces DataTable_Balancete and DS_Balancete with new instances and defines the report
    ''' columns: Tipo, Descrição, Mês, Total and one column per month from Jan to Dez. No DataType
    ''' is set, so every column uses the DataColumn default of String. Returns False and reports the
    ''' error if any step throws.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        PreparaDataset = False

        UsarCLS.RotinaErro = "PreparaDataset"

        Try
            DataTable_Balancete = New DataTable
            DS_Balancete = New DataSet

            Dim CampoTipo As New DataColumn
            Dim CampoDescricao As New DataColumn
            Dim CampoMes As New DataColumn
            Dim CampoTotal As New DataColumn
            Dim CampoJan As New DataColumn
            Dim CampoFev As New DataColumn
            Dim CampoMar As New DataColumn
            Dim CampoAbr As New DataColumn
            Dim CampoMai As New DataColumn
            Dim CampoJun As New DataColumn
            Dim CampoJul As New DataColumn
            Dim CampoAgo As New DataColumn
            Dim CampoSet As New DataColumn
            Dim CampoOut As New DataColumn
            Dim CampoNov As New DataColumn
            Dim CampoDez As New DataColumn
            Dim CampoPlanoContas As New DataColumn

            DS_Balancete.Tables.Clear()

            DataTable_Balancete.TableName = "Tabela"

            CampoTipo.ColumnName = "Tipo"
            DataTable_Balancete.Columns.Add(CampoTipo)

            CampoDescricao.ColumnName = "Descrição"
            DataTable_Balancete.Columns.Add(CampoDescricao)

            CampoMes.ColumnName = "Mês"
            DataTable_Balancete.Columns.Add(CampoMes)

            CampoTotal.ColumnName = "Total"
            DataTable_Balancete.Columns.Add(CampoTotal)

            CampoJan.ColumnName = "Jan"
            DataTable_Balancete.Columns.Add(CampoJan)

            CampoFev.ColumnName = "Fev"
            DataTable_Balancete.Columns.Add(CampoFev)

            CampoMar.ColumnName = "Mar"
            DataTable_Balancete.Columns.Add(CampoMar)

            CampoAbr.ColumnName = "Abr"
            DataTable_Balancete.Columns.Add(CampoAbr)

            CampoMai.ColumnName = "Mai"
            DataTable_Balancete.Columns.Add(CampoMai)

            CampoJun.ColumnName = "Jun"
            DataTable_Balancete.Columns.Add(CampoJun)

            CampoJul.ColumnName = "Jul"
            DataTable_Balancete.Columns.Add(CampoJul)

            CampoAgo.ColumnName = "Ago"
            DataTable_Balancete.Columns.Add(CampoAgo)

            CampoSet.ColumnName = "Set"
            DataTable_Balancete.Columns.Add(CampoSet)

            CampoOut.ColumnName = "Out"
            DataTable_Balancete.Columns.Add(CampoOut)

            CampoNov.ColumnName = "Nov"
            DataTable_Balancete.Columns.Add(CampoNov)

            CampoDez.ColumnName = "Dez"
            DataTable_Balancete.Columns.Add(CampoDez)

            ' The grouping column is added only when AgrupaPlanos is True, so the table has 17
            ' columns when grouping and 16 otherwise.
            If AgrupaPlanos = True Then
                CampoPlanoContas.ColumnName = "Plano de Contas"
                DataTable_Balancete.Columns.Add(CampoPlanoContas)
            End If

            PreparaDataset = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resetting the fields only means letting AjustaAno adjust the start-date field; failures are
    ''' ignored.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            AjustaAno(txtDataInicio)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ClearDataSourceGrade()
        Try
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form from anywhere on it, since the handler is bound to the form's own
    ''' KeyDown.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any exception escaping AdicionaDadosBalancete is discarded here without a message.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            AdicionaDadosBalancete()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Re-expands every group after each regrouping, so grouped store rows stay visible for
    ''' marking.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Call GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            Call PrintRelatorioBalancete()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds a preview over GridControl2 with a PrintingSystem created here. It sets a landscape
    ''' layout, custom margins and a footer with page numbers, then shows a modal preview and
    ''' disposes both objects once the dialog closes. It returns False when GridView2 has no data
    ''' rows or something throws.
    ''' </summary>
    Private Function PrintRelatorioBalancete() As Boolean
        PrintRelatorioBalancete = False

        UsarCLS.RotinaErro = "PrintRelatorioBalancete"

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor

            Dim ComparacaoComponent As New PrintableComponentLink(New PrintingSystem)

            ComparacaoComponent.Component = GridControl2
            ' These shared values, together with Figura below, are read by
            ' Link_CreatePageHeaderArea, so they must be set before CreateDocument runs that
            ' handler.
            TituloRelatorio = "Balancete"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler ComparacaoComponent.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim FooterArea As New PageFooterArea
            ' [Page #] and [Pages #] are filled in with the current page number and the total page count.
            FooterArea.Content.Add("Página [Page #] of [Pages #]")
            FooterArea.LineAlignment = BrickAlignment.Near
            ' The header part is Nothing because the page header is drawn by the
            ' CreatePageHeaderArea handler; only the footer comes from here.
            Dim Comparacao As New PageHeaderFooter(Nothing, FooterArea)
            Figura = PictureBox1.Image
            ComparacaoComponent.PageHeaderFooter = Comparacao
            ' Margins are in hundredths of an inch, so the top margin of 110 is 1.1 inches,
            ' leaving room for the custom header, and the side margins are 0.1 inch.
            ComparacaoComponent.Margins.Bottom = 70
            ComparacaoComponent.Margins.Top = 110
            ComparacaoComponent.Margins.Left = 10
            ComparacaoComponent.Margins.Right = 10
            ComparacaoComponent.Landscape = True
            ' Suppresses the prompt that would otherwise appear when these margins fall outside
            ' the printer's printable area.
            ComparacaoComponent.PrintingSystem.ShowMarginsWarning = False

            ComparacaoComponent.CreateDocument()
            ComparacaoComponent.ShowPreviewDialog()

            ' The PrintingSystem reference is kept before the link is disposed, so it can then be
            ' disposed separately.
            Dim printingSystemUsado As PrintingSystem = ComparacaoComponent.PrintingSystem
            ComparacaoComponent.Dispose()
            printingSystemUsado.Dispose()

            PrintRelatorioBalancete = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' The handler detaches itself on the first paint, so the start-date field gets focus only once
    ''' and not on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioBalancete_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioBalancete_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            MarcaDesmarca()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current MarcarTodos value into the Marcar cell of every data row of GridView5 and
    ''' then flips it. If MarcarTodos is True, the first call checks every store and the next one
    ''' unchecks them all.
    ''' </summary>
    Private Sub MarcaDesmarca()
        Try
            For i As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos = True Then
                MarcarTodos = False
            Else
                MarcarTodos = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The three export handlers share the empty-grid check and pass a default folder, file name
    ''' and file-type filter to the shared export routines.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' The Excel export receives the grid control, while the text and HTML exports receive
            ' the view GridView2.
            ExportaRelatoriosExcel(Me.GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosBalancete.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosBalancete.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosBalancete.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub
End Class
