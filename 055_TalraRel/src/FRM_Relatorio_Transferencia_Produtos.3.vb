' Shows a report of product transfers between tables for a chosen date range and set of stores,
' with print preview and Excel, HTML and text export. On load, the form sets error-context values
' and resets both dates to today. When the multi-store license is on, it also fills the store
' grid, GridView5. The filter button runs Filtrar, which validates the period, builds a store
' condition from the marked rows, regroups GridView2 through FrmLayout and then loads the query
' result into GridControl1. Printing and exporting read what GridView2 currently holds and refuse
' when it has no rows, while shared values such as SelecaoLojasC, the report dates and the print
' title carry data between these steps.
Partial Public Class FRM_Relatorio_Transferencia_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Closes the form at once when PageLoad reports failure; otherwise FrmEvento runs after setup.
    ''' Any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCancelados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            FuncoesDados.FrmEvento()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes. Any exception shows its message and
    ''' leaves the result False, which makes the Load handler close the form. The cursor returns to
    ''' default in Finally whatever happens.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        ' These three values name the routine, form and program for error reporting by the shared
        ' class, so they are set before anything that might fail.
        FuncoesDados.UsarCLS.RotinaErro = "PageLoad1"
        Try
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Relatorio Transferencia de Produtos"
            FuncoesDados.UsarCLS.ExeProgramaErro = "TalraRel"

            LimpaTxtTela()

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store license the store panel is hidden and the select-all check
            ' is disabled, so Filtrar falls back to the configured store. With the license, the
            ' store grid is filled and ToNaLoja is applied to GridView5.
            If FuncoesDados.Licenca_Multilojas = False Then
                OutlookLojas.Visible = False
                CheckEdit1.Enabled = False
            Else
                GridControlLojas.Visible = True
                CheckEdit1.Enabled = True
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
                FuncoesDados.ToNaLoja(GridView5)
            End If
            ' The date boxes are enabled again only when the store setup above succeeds. After an
            ' exception they stay disabled and the form is closed.
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            PageLoad = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Assigning a short date string to DateTime drops the time part, so at 14:35 both boxes hold
    ''' today at midnight. The parse follows the current culture, and errors are ignored.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the period is invalid, no store is chosen, the layout step fails, the
    ''' grid load fails or an exception occurs. Returns True after a load even when no rows came
    ''' back, once the user has been warned.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim strCommand As String

        Filtrar = False
        Try

            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both store conditions are reset so marks from an earlier run do not carry over.
            SelecaoLojas = ""
            SelecaoLojasC = ""

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            Else
                ' Collects every row whose Marcar cell displays "Checked" into an OR list. For
                ' marked stores 3 and 7 the text becomes "(C.Loja =3 or C.Loja =7".
                For I As Integer = 0 To GridView5.DataRowCount - 1

                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then

                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(I, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(I, "Código Loja")
                        End If

                    End If
                Next
            End If

            ' The condition is empty here only when several stores are allowed and none is marked.
            If SelecaoLojasC = "" Then
                MsgBox("Escolha uma loja !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function

            End If

            ' Closing the parenthesis completes the condition, e.g. "(C.Loja =3 or C.Loja =7)".
            ' SelecaoLojas gets the same text without the "C." prefix: "(Loja =3 or Loja =7)".
            SelecaoLojasC = SelecaoLojasC & ")"
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            PbAguarde.Visible = True
            FuncoesDados.FrmEvento()

            ' Both dates are converted by Formata_Data_Dados_ST and concatenated directly into the
            ' WHERE clause below. They must therefore come back in a form the database reads as
            ' literals.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Regrouping runs before the query so GridControl1 is already emptied and grouped when
            ' new rows arrive.
            If FrmLayout() = False Then
                MsgBox("Erro ao formatar o relatório ! ", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), UsarCLS.paf_nome)
                Exit Function
            End If

            ' Total is price times quantity per row, e.g. 2.50 × 4 = 10.00. The product name comes
            ' from the transfer row and falls back to the stock table's name when it is null. The
            ' left join on both product code and store keeps transfers that have no matching stock
            ' row.
            strCommand = " SELECT "
            strCommand = strCommand & "    (T.[Preço] * T.[Quantidade]) as [Total], "
            strCommand = strCommand & "    ISNULL(T.[Nome Produto], E.[Nome Produto]) as [Nome Produto], "
            strCommand = strCommand & " * "
            strCommand = strCommand & "FROM "
            strCommand = strCommand & "    [Transferencia Mesa] T "
            strCommand = strCommand & "LEFT OUTER JOIN "
            strCommand = strCommand & "    [Estoque] E "
            strCommand = strCommand & "ON "
            strCommand = strCommand & "    T.[Código Produto]=E.[Código Produto] "
            strCommand = strCommand & "AND "
            strCommand = strCommand & "    T.[Loja]=E.[Loja] "
            strCommand = strCommand & "WHERE "
            ' Replacing each "C" with "T" retargets the store condition to the transfer alias,
            ' turning "(C.Loja =3 or C.Loja =7)" into "(T.Loja =3 or T.Loja =7)". Both dates are
            ' inclusive bounds on Data Caixa.
            strCommand = strCommand & "    T.[Data Caixa] >= " & arzDataUmRelatorio & " AND T.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & Replace(SelecaoLojasC, "C", "T") & " "
            strCommand = strCommand & "ORDER BY "
            strCommand = strCommand & "    T.[Data Caixa], "
            strCommand = strCommand & "    T.[Data/Hora Transferência]"

            ' The final SQL text is written to a file before it runs.
            UsarCLS.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", strCommand, True)

            ' Loads the result into GridControl1. On failure the function returns False, and
            ' Finally still resets the cursor and hides the progress picture.
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl1, strCommand, UsarCLS.TemWEB) = False Then
                Return False
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            PbAguarde.Visible = False

            ' Zero rows is reported to the user but still counts as a successful run.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            PbAguarde.Visible = False
        End Try

    End Function

    Private Sub PbMenuFim_Click(sender As System.Object, e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through the same path as the close button.
    ''' </summary>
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

    ''' <summary>
    ''' Resets the dates to today before closing.
    ''' </summary>
    Private Sub FechaTela()
        Try
            Me.LimpaTxtTela()
            Me.Close()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every group is opened again whenever the user changes grouping, so rows never sit hidden
    ''' under collapsed headers.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click(sender As System.Object, e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorio()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a landscape print preview of GridControl1. Returns False when the grid is empty or an
    ''' exception occurs; errors are shown and also recorded through MontaInsertErro.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim Header As DevExpress.XtraPrinting.PageHeaderFooter
        Dim area As DevExpress.XtraPrinting.PageFooterArea

        PrintRelatorio = False
        Try

            If Me.GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Dim Link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Link1.Component = GridControl1

            ' The title, the raw date texts and the logo are placed in FuncoesDados because the
            ' page header comes from the shared handler Link_CreatePageHeaderArea. They are set
            ' before CreateDocument, which raises that event.
            FuncoesDados.TituloRelatorio = "Transferencia de Produtos"
            FuncoesDados.arzDataUmRelatorio = Me.txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = Me.txtDataFim.Text

            AddHandler Link1.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            area = New DevExpress.XtraPrinting.PageFooterArea()
            area.Content.Add("Página [Page #] of [Pages #]")
            area.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Only a footer area is supplied, holding the page-number text. The top of each page
            ' is left to the header handler attached above.
            Header = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, area)

            FuncoesDados.Figura = Me.PictureBox1.Image

            Link1.PageHeaderFooter = Header
            Link1.Margins.Bottom = 70
            Link1.Margins.Top = 110
            Link1.Landscape = True
            Link1.CreateDocument()

            Link1.ShowPreviewDialog()

            PrintRelatorio = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
            Exit Function

        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The handler removes itself first so focus moves to the start date only on the first paint,
    ''' not on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCancelados_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCancelados_Paint
            txtDataInicio.Focus()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Driven by CheckEdit1, this marks or clears every store row in GridView5 at once.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        ' deixa o campo Marcar com o valor informado
        Dim i As Integer
        Try
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles GridView5 between all groups collapsed and all expanded. ExpandirLojas
    ''' remembers the current state across clicks.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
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

    ''' <summary>
    ''' The Excel export works from GridControl1, while the HTML and text exports take GridView2.
    ''' Each of the three refuses an empty list.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(sender As Object, e As EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If Me.GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(sender As Object, e As EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If Me.GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(sender As Object, e As EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If Me.GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            If Me.CheckEdit1.Checked = True Then
                Me.ClickadoLoja(True)
            Else
                Me.ClickadoLoja(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Funções"

    ''' <summary>
    ''' Rebuilds the grouping of GridView2 from the check boxes, numbering group levels in a fixed
    ''' order: store, cash date, cash number, period, operator, then origin table and destination
    ''' table. With only ChkLoja and ChkPeriodo checked, store gets index 0, period 1, origin 2 and
    ''' destination 3. Any exception is shown and recorded, and the function returns False.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        Dim intPos As Integer
        Try
            FrmLayout = False
            ' Limpa Grade
            ClearDataSourceGrade()

            ' DoEvents lets pending window messages run so the emptied grid repaints before
            ' regrouping.
            System.Windows.Forms.Application.DoEvents()

            GridView2.ClearGrouping()

            intPos = 0

            ' Each grouped column is shown, given its group index and grouped, then hidden again.
            ' intPos advances only for grouped columns, so the indexes stay contiguous.
            If Me.ChkLoja.Checked = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = intPos
                ColLoja.Group()
                ColLoja.Visible = False
                intPos = intPos + 1
            Else
                ColLoja.Visible = False
            End If

            If Me.ChkDtCaixa.Checked = True Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = intPos
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False

                intPos = intPos + 1
            Else
                ColDataCaixa.Visible = False
            End If

            If Me.ChkNumeroCaixa.Checked = True Then
                ColNumeroCaixa.Visible = True
                ColNumeroCaixa.GroupIndex = intPos
                ColNumeroCaixa.Group()
                ColNumeroCaixa.Visible = False
                intPos = intPos + 1
            Else
                ColNumeroCaixa.Visible = False
            End If

            If Me.ChkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = intPos
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                intPos = intPos + 1
            Else
                ColPeriodo.Visible = False
            End If

            If Me.Chkoperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = intPos
                ColOperador.Group()
                ColOperador.Visible = False
                intPos = intPos + 1
            Else
                ColOperador.Visible = False
            End If

            If Me.Chkoperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = intPos
                ColOperador.Group()
                ColOperador.Visible = False
                intPos = intPos + 1
            Else
                ColOperador.Visible = False
            End If

            ' Origin and destination tables are grouped on every run, below any optional levels.
            ColMesaOrigem.Visible = True
            ColMesaOrigem.GroupIndex = intPos
            ColMesaOrigem.Group()
            ColMesaOrigem.Visible = False
            intPos = intPos + 1

            ColMesaDestino.Visible = True
            ColMesaDestino.GroupIndex = intPos
            ColMesaDestino.Group()
            ColMesaDestino.Visible = False
            intPos = intPos + 1

            ' Grouped columns are kept out of the data area, and BestFitColumns sizes the
            ' remaining columns to their content.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            GridView2.BestFitColumns()

            System.Windows.Forms.Application.DoEvents()

            FrmLayout = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
            Exit Function

        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Detaching the data source empties GridControl1, so old rows never show under the new
    ''' grouping before the next load.
    ''' </summary>
    Private Sub ClearDataSourceGrade()
        Try
            Me.GridControl1.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
