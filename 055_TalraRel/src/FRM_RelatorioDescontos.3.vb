' Windows form that lets the user pick a date range and, where a multi-store licence is active,
' the stores to include, then loads a discounts report into a grid and can print it. Load runs
' FrmLoad to reset and configure the controls, and the form closes itself if that setup fails.
' Filtering and closing are driven by the button, the ESC key and the menu image. Printing places
' the report grid in a landscape preview whose page header is built by a handler on FuncoesDados,
' which also receives the title, dates and image.
Imports System.Data.SqlClient
Partial Public Class FRM_RelatorioDescontos
    Inherits DevExpress.XtraEditors.XtraForm

    '***************************************************
#Region "'Form"
    Private Sub FRM_RelatorioDescontos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '--- Verificações para Janela LOAD
            If FrmLoad() Then
                FuncoesDados.FrmEvento()
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function FrmLoad() As Boolean
        Dim funcao As Boolean = False
        Try
            '--- Limpa caixas de texto
            FrmClear()
            '--- Verificações para Janela LOAD
            Me.Cursor = Cursors.WaitCursor
            ' The date fields stay disabled while the store list loads and are enabled again on
            ' both success paths.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Without the multi-store licence the store panel is hidden and the method returns
            ' early; the Finally block still restores the cursor on that Return.
            If FuncoesDados.Licenca_Multilojas = False Then
                OutlookPanelLojas.Visible = False
                txtDataFim.Enabled = True
                txtDataInicio.Enabled = True
                funcao = True
                Return funcao
            End If
            FuncoesDados.CarregaLojasRelatorios(gcLojas)
            FuncoesDados.ToNaLoja(GridView5)
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            funcao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return funcao
    End Function
    Private Sub FrmClear()
        Try
            ' Both dates start as today, so an immediate filter covers only the current day.
            txtDataInicio.DateTime = FuncoesDados.CDate2(Now())
            txtDataFim.DateTime = FuncoesDados.CDate2(Now())
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' Any exception from loading the report is swallowed here, so a failed filter leaves
            ' the grid as it was without a message.
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '--- Tecla ESC
        Try
            ' The double negation is just a test for KeyCode equal to Escape.
            If Not (e.KeyCode <> Keys.Escape) Then
                FrmClose()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FrmClose()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Re-expanding after every grouping change keeps the rows visible instead of
            ' collapsing them under group headers.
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
#End Region
    '***************************************************
#Region "    FUNÇÃO IMPRIMIR"
    Private Function FrmImprime() As Boolean
        Dim funcao As Boolean = False
        Try
            ' An empty grid returns False before the wait cursor is set, showing only the warning.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor
            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Link.Component = GridControl1
            FuncoesDados.TituloRelatorio = "Descontos por Setor"
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            ' The printed header is drawn by this shared handler, so the title, date texts and
            ' image are stored on FuncoesDados before CreateDocument builds the pages.
            AddHandler Link.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea
            Dim pageFooterArea2 As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is replaced by the page number and [Pages #] by the total page count.
            pageFooterArea2.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea2.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' No header area is passed here because the header comes from the CreatePageHeaderArea
            ' handler.
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea2)
            FuncoesDados.Figura = PictureBox1.Image
            Link.PageHeaderFooter = phf
            ' The 110 top margin leaves more room for that header than the 70 left for the footer.
            Link.Margins.Bottom = 70
            Link.Margins.Top = 110
            Link.Landscape = True
            Link.PrintingSystem.ShowMarginsWarning = False
            Link.CreateDocument()
            Link.ShowPreviewDialog()
            funcao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
        Return funcao
    End Function
    Private Sub FRM_RelatorioDescontos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Unhooking itself makes this run only on the first paint, so the focus reset on
            ' txtDataInicio happens once, after the form is visible.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioDescontos_Paint
            FuncoesDados.LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
