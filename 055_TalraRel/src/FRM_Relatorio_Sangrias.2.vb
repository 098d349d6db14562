' Lists rows of table [Caixa] flagged [Sangria] = 1 for a date range and a set of stores, then
' shows them in a print preview. On load, FrmLoad resets both dates to today and, when the
' multi-store license is on, fills the store grid GridView5. btFiltrar runs CarregaRelatorio,
' which checks the period, turns the checked stores into an OR condition, builds the SQL with
' optional columns and loads GridControl1. CarregaRelatorio also saves the queried dates and the
' shared ExportaData and ExportaLoja values, and ImprimeRelatorio later reads them for the title
' and header dates. Printing therefore reflects the last successful filter, not the current text
' boxes.
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FRM_Relatorio_Sangrias
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies of the dates taken when the query last ran. ImprimeRelatorio uses them, so editing
    ''' the date boxes after filtering does not change the printed period.
    ''' </summary>
    Private DataInicioFiltro As String
    Private DataFimFiltro As String


#Region " Windows Form Designer generated code "

#End Region

#Region " Rotinas Excute SQL "

    ''' <summary>
    ''' If FrmLoad returns False the form closes before FrmEvento runs; exceptions here are
    ''' swallowed silently.
    ''' </summary>
    Private Sub FRM_RelatorioDescontos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Not FrmLoad() Then

                Me.Close()
                Exit Sub

            End If

            Call FrmEvento()

        Catch ex As Exception

        End Try
    End Sub

    Private Function FrmLoad() As Boolean

        ' Stays False unless every step completes; any exception is shown in a message box and the
        ' cursor is restored in Finally.
        FrmLoad = False

        Try

            Call FrmErase()

            Cursor = Cursors.WaitCursor

            ' The date boxes are disabled while the store list loads and re-enabled only at the
            ' end, so an exception before that point leaves them disabled.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False


            ' Without the multi-store license the store panel is hidden and the select-all
            ' checkbox is disabled; CarregaRelatorio then filters by UsarCLS.ConfigLoja alone.
            If Licenca_Multilojas = False Then

                OutlookPanelLojas.Visible = False

                CheckEdit1.Enabled = False

            Else

                OutlookPanelLojas.Visible = True

                CheckEdit1.Enabled = True

                Call CarregaLojasRelatorios(gcLoja)

                Call ToNaLoja(GridView5)

            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            FrmLoad = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            Cursor = Cursors.Default

        End Try

    End Function
#End Region

#Region " Rotinas "

    Private Sub FrmErase()

        Try
            ' The result of CDate2 is passed through CDate again; any error is ignored and leaves
            ' the previous values.
            txtDataInicio.DateTime = CDate(CDate2(Now))
            txtDataFim.DateTime = CDate(CDate2(Now))

        Catch ex As Exception

        End Try

    End Sub

    Private Function CarregaRelatorio() As Boolean

        CarregaRelatorio = False

        Try

            ' An invalid period puts focus back on the start date and returns False without
            ' querying.
            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then

                Call LimpaeFoco(txtDataInicio, False)

                Exit Function

            End If

            ' Both shared selection strings are cleared so a previous run's stores cannot carry
            ' over.
            SelecaoLojas = Nullo
            SelecaoLojasC = Nullo

            If Licenca_Multilojas = False Then

                ' The opening parenthesis is left unclosed here and closed after the checks, for
                ' example "(C.[Loja] = 5" becomes "(C.[Loja] = 5)".
                SelecaoLojasC = "(C.[Loja] = " & UsarCLS.ConfigLoja

            Else

                Dim kk As Integer

                ' Each row whose Marcar cell is True adds its store code; checked codes 1 and 3
                ' give "(C.[Loja] = 1 OR C.[Loja] = 3".
                For kk = 0 To GridView5.DataRowCount - 1

                    If GridView5.GetRowCellValue(kk, "Marcar") = True Then

                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.[Loja] = " & GridView5.GetRowCellDisplayText(kk, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR C.[Loja] = " & GridView5.GetRowCellDisplayText(kk, "Código Loja")
                        End If


                    End If

                Next

            End If

            ' If no store is checked, the method warns, moves focus to the store grid and returns
            ' False.
            If Trim(SelecaoLojasC) = "" Then

                PbAguarde.Visible = False

                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Call LimpaeFoco(gcLoja, False)

                Exit Function

            End If

            SelecaoLojasC = SelecaoLojasC & ")"


            ' Removes every "C." so the condition fits the query, which has no table alias:
            ' "([Loja] = 1 OR [Loja] = 3)".
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "", 1, -1)

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            DataInicioFiltro = txtDataInicio.Text
            DataFimFiltro = txtDataFim.Text

            ' Drops the slashes from both date texts, giving "DT", the start digits, "a", then the
            ' end digits.
            ExportaData = "DT" & Replace(txtDataInicio.Text, "/", "", 1, -1) & "a" & Replace(txtDataFim.Text, "/", "", 1, -1)
            ' Strips the column text and the parentheses and turns " OR " into "-", so "(C.[Loja]
            ' = 1 OR C.[Loja] = 3)" becomes "LJ1-3".
            ExportaLoja = "LJ" & Replace(Replace(Replace(Replace(SelecaoLojasC, "C.[Loja] = ", "", 1, -1), "(", "", 1, -1), ")", "", 1, -1), " OR ", "-", 1, -1)

            PbAguarde.Visible = True

            Call AjustaColunas(GridControl1, GridView2)

            Call FrmEvento()

            Dim SQL As String

            ' SQL starts as Nothing, which VB string concatenation treats as an empty string.
            SQL &= "SELECT "
            SQL &= "    [Automatico], "
            SQL &= "    [Data Caixa] as [Data], "
            SQL &= "    [Nº Cupom], "
            SQL &= "    [Valor Total] as [Valor Total], "
            SQL &= "    [Credor], "

            ' The optional columns go before [Loja], so each can keep its trailing comma while
            ' [Loja] closes the list without one.
            If ChkCaixa.Checked = True Then
                SQL &= "[Nº Caixa] as [CX], "
            End If

            If ChkPeriodo.Checked = True Then
                SQL &= "[Período] as [Período], "
            End If

            If ChkOperador.Checked = True Then
                SQL &= "[Operador] as [Operador], "
            End If

            SQL &= "    [Loja] "
            SQL &= "FROM "
            SQL &= "    [Caixa] "
            SQL &= "WHERE "
            ' Dates are formatted by crtData; the store condition is appended as built from the
            ' grid's display text.
            SQL &= "    [Sangria] = 1 AND [Data Caixa] >= " & crtData(txtDataInicio.Text) & " AND [Data Caixa] <= " & crtData(txtDataFim.Text) & " AND " & SelecaoLojas

            ' If the grid fails to load, the progress indicator is hidden and the method returns
            ' False.
            If Not GridLoadModulo(ConexaoFuncoesDados, GridControl1, SQL, UsarCLS.TemWEB) Then

                PbAguarde.Visible = False

                Exit Function

            End If


            Cursor = Cursors.Default

            PbAguarde.Visible = True

            ' An empty result still counts as success: the method warns, focuses the start date
            ' and returns True.
            If GridView2.DataRowCount = 0 Then

                MsgBox("Nenhum registro foi encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Call LimpaeFoco(txtDataInicio, False)

            End If

            PbAguarde.Visible = False

            Call FrmEvento()

            CarregaRelatorio = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            Cursor = Cursors.Default

        End Try

    End Function

#End Region

#Region " Rotinas de Menu "

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try

            Call FrmClose()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then

                Call FrmClose()
                ' Escape closes the form through the same path as the exit button.
                e.Handled = False : Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets the dates to today before closing.
    ''' </summary>
    Private Sub FrmClose()

        Try

            Call FrmErase()

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Every group is expanded after grouping changes, so grouped rows stay visible; GridView5 does
    ''' the same below.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try

            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            Call CarregaRelatorio()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try

            GridView5.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprimeFaturamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click

        Try

            Call ImprimeRelatorio()

        Catch ex As Exception

        End Try

    End Sub

    Private Function ImprimeRelatorio() As Boolean

        ImprimeRelatorio = False

        Try

            ' Printing is refused when the grid has no rows.
            If GridView2.DataRowCount = 0 Then

                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Function

            End If


            If Licenca_Multilojas = False Then

                TituloRelatorio = "Listagem de Sangrias"

            Else

                ' Reuses ExportaLoja: "LJ1-3" becomes " Loja:1 - 3", giving "Listagem de Sangrias
                ' Loja:1 - 3".
                TituloRelatorio = "Listagem de Sangrias" & Replace(Replace(ExportaLoja, "LJ", " Loja:", 1, -1), "-", " - ", 1, -1)

            End If

            Cursor.Current = Cursors.WaitCursor

            Dim PrintableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            PrintableComponentLink1.Component = Me.GridControl1

            ' The shared date variables are restored from the last filtered period before the page
            ' header handler is attached and the document is built.
            arzDataUmRelatorio = DataInicioFiltro
            arzDataDoisRelatorio = DataFimFiltro
            AddHandler PrintableComponentLink1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim pfa As PageFooterArea = New PageFooterArea()
            ' The footer uses the printing system's page-number placeholders.
            pfa.Content.Add("Página [Page #] of [Pages #]")
            pfa.LineAlignment = BrickAlignment.Near

            Dim phf As PageHeaderFooter = New PageHeaderFooter(Nothing, pfa)
            Figura = CType(Me.PictureBox1.Image, Bitmap)
            PrintableComponentLink1.PageHeaderFooter = phf
            PrintableComponentLink1.Margins.Bottom = 70
            PrintableComponentLink1.Margins.Top = 110
            ' The report is landscape, with fixed top and bottom margins and the margin warning
            ' turned off.
            PrintableComponentLink1.Landscape = True
            PrintableComponentLink1.PrintingSystem.ShowMarginsWarning = False

            ' Create the document.
            PrintableComponentLink1.CreateDocument()
            ' Show the document's print preview.
            PrintableComponentLink1.ShowPreviewDialog()

            ' Disposal happens only after the preview dialog returns, since the document is needed
            ' while it is shown.
            PrintableComponentLink1.PrintingSystem.Dispose()
            PrintableComponentLink1.Dispose()

            ImprimeRelatorio = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

#End Region

    ''' <summary>
    ''' The handler removes itself, so focus moves to the start date only on the first paint.
    ''' </summary>
    Private Sub FRM_RelatorioDescontos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioDescontos_Paint
            LimpaeFoco(txtDataInicio, False)

        Catch
        End Try
    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged

        Try
            If CheckEdit1.Checked = True Then
                Call CheckLoja(True)
            Else
                Call CheckLoja(False)
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets Marcar on every data row of the store grid, checking or clearing every store at once.
    ''' </summary>
    Private Sub CheckLoja(ByVal Value As Boolean)
        Try
            Dim i As Integer
            For i = 0 To GridView5.DataRowCount - 1

                GridView5.SetRowCellValue(i, "Marcar", Value)

            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' This checkbox only readjusts the grid columns; it does not rerun the query.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCortesias.CheckedChanged
        Try

            Call AjustaColunas(GridControl1, GridView2)

        Catch ex As Exception

        End Try
    End Sub

End Class
