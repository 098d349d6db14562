' Sales-by-sector report form: loading resets the date range, shows and fills the store grid only
' under a multi-store licence, hides the courtesy option unless configured, and marks every store.
' The filter button hands off to Filtrar, and the print and export actions all work from the
' result grid (GridControl1 and its view GridView2), refusing when it has no rows. Changing any
' filter checkbox empties that grid, so old results cannot be printed or exported after the
' criteria change. Most handlers swallow exceptions, while PageLoad and PrintRelatorio report them
' through UsarCLS.
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports TalraRel.FuncoesDados.UsarCLS
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports System.Drawing

Partial Public Class FRM_RelatorioProdutosSetor
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' PageLoad returns False when an exception stops it before its last assignment, and the form
    ''' then closes instead of showing.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosSetor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Return
            End If
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        ' Starting at False means any caught exception leaves a False result, which the Load
        ' handler treats as a reason to close. RotinaErro is set in shared state before any step
        ' that can throw.
        PageLoad = False
        RotinaErro = "PageLoad1"
        Try
            FormularioProgramaErro = "Relatorio de Produtos por Setor"
            ExeProgramaErro = "TalraRel"

            LimpaCampos()
            Cursor = Cursors.WaitCursor

            ' The date fields stay disabled while the store list loads and are enabled again
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            If Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The courtesy filter is visible only when the exclusive-courtesy sales setting is on.
            If UsarCLS.Config_Vendas_Cortesia_Exclusiva = False Then
                ChkCortesias.Visible = False
            End If

            ' MarcarTodos is not set anywhere in this form before this call, so the first pass
            ' writes whatever value it already holds.
            MarcaDesmarca()
            Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' ToShortDateString turns the current moment into date-only text, which converts back
            ' to a DateTime at midnight, so an opening time of 14:35 is dropped.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()
        Try
            ' Clears the dates before closing; both the Escape key and the close button come
            ' through here.
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' After the user regroups the grid, every group is expanded so no rows stay hidden in
            ' collapsed groups.
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprimeFaturamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeFaturamento.Click
        Try
            PrintRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        RotinaErro = "PrintRelatorio"
        Try
            ' The empty check counts data rows of GridView2, the view of the GridControl1 that is
            ' printed.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Information, paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor
            Dim ps As PrintingSystem = New PrintingSystem
            Dim link As PrintableComponentLink = New PrintableComponentLink(ps)
            link.Component = GridControl1

            ' The title, dates and Figura are shared values assigned before CreateDocument, the
            ' call that raises CreatePageHeaderArea.
            TituloRelatorio = "Vendas por Setor"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            ' Create the page footer.
            Dim footer As PageFooterArea = New PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders filled in with the current page
            ' number and the page total.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Near

            ' Assign the page header and footer to the link.
            Dim pageHF As PageHeaderFooter = New PageHeaderFooter(Nothing, footer)
            Figura = PictureBox1.Image
            link.PageHeaderFooter = pageHF
            link.Margins.Bottom = 70
            ' The top margin is larger than the bottom one to leave space for the custom page
            ' header area.
            link.Margins.Top = 110
            link.Landscape = True
            link.PrintingSystem.ShowMarginsWarning = False
            link.CreateDocument()
            link.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so disposal happens only after the preview window is
            ' closed.
            link.Dispose()
            ps.Dispose()

            PrintRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit, including the early return for an empty list.
            Cursor.Current = Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioProdutosSetor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler unhooks itself, so focus moves to the start date only on the first
            ' paint, not on every repaint.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosSetor_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MarcaDesmarca()
        Try
            Dim nRet As Integer
            For nRet = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(nRet, "Marcar", MarcarTodos)
            Next
            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarcar Todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar Todos"
                MarcarTodos = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, paf_nome)
                Exit Sub
            End If
            ' Excel export receives the grid control, while the TXT and HTML exports below receive
            ' the view; all three pass a fixed folder, file name and file-dialog filter.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendasPorSetor.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendasPorSetor.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendasPorSetor.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves five checkboxes. Any change removes the data source and columns, which
    ''' drops GridView2.DataRowCount to 0, so print and export refuse until the report is filtered
    ''' again.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCortesias.CheckedChanged, ChkCaixa.CheckedChanged, ChkPeriodo.CheckedChanged, ChkOperador.CheckedChanged, chkLoja.CheckedChanged
        Try
            GridControl1.DataSource = Nothing
            GridView2.Columns.Clear()
        Catch ex As Exception

        End Try
    End Sub

End Class
