' Builds a people-flow report. CarregaRelatorio2 checks the period and the chosen stores, then
' composes one SQL query whose columns count distinct customers per half-hour slot of each sale
' day. It loads the result into GridControl1, shown through GridView2. The store selection and
' period it derives are kept in form fields (ArmazenaLojaExporta, ArmazenaDataExporta,
' arzDataUmRelatorio, arzDataDoisRelatorio), which the print and export handlers reuse for titles
' and file names, so those reflect the last loaded report. Stores are ticked in GridView5's
' "Marcar" column, which TickMarcadoOuNao can set in bulk. The print and export handlers refuse to
' run on an empty result grid.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data.SqlClient

Partial Public Class FRM_Relatorio_Fluxo_Pessoa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " FUNÇÕES "
    ''' <summary>
    ''' Returns True once the grid is loaded, even when it comes back empty; returns False on an
    ''' invalid period, no store chosen, a failed load or an exception.
    ''' </summary>
    Private Function CarregaRelatorio2() As Boolean
        CarregaRelatorio2 = False
        ' Tags the current routine in UsarCLS.RotinaErro, alongside the
        ' MontaMsgErro/MontaInsertErro calls in the Catch.
        UsarCLS.RotinaErro = "CarregaRelatorio2"

        Try
            ' An invalid period puts focus back on the start date and leaves with False before any
            ' state is touched.
            If UsarCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) = False Then
                LimpaeFoco(Me.txtDataInicio, False)
                Exit Function
            End If

            ' Both selections are reset so that a previous run's stores never leak into this
            ' query.
            SelecaoLojaC = ""
            SelecaoLoja = ""

            ' Without the multi-store licence only the configured store is used and GridView5 is
            ' ignored.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(P.Loja = " & UsarCLS.ConfigLoja
                '********* COLOCAR CÓDIGO DA LOJA =*********
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                Dim LinhaAtual As Integer = 0
                For LinhaAtual = 0 To CType(Me.GridView5, BaseView).DataRowCount - 1
                    ' The tick is read as display text, so a row counts as chosen only when the
                    ' check column shows exactly "Checked".
                    If CType(Me.GridView5, ColumnView).GetRowCellDisplayText(LinhaAtual, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            ' The first chosen store opens the parenthesised OR list, and later
                            ' ones append to it. For example, stores 1 and 3 give "(P.Loja = 1 OR
                            ' P.Loja = 3" and an export tag of "LJ01-03".
                            SelecaoLojaC = "(P.Loja = " & CType(Me.GridView5, ColumnView).GetRowCellDisplayText(LinhaAtual, "Código Loja")
                            '********* COLOCAR CÓDIGO DA LOJA =*********
                            ArmazenaLojaExporta = "LJ" & CDbl(CType(Me.GridView5, ColumnView).GetRowCellDisplayText(LinhaAtual, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR P.Loja = " & CType(Me.GridView5, ColumnView).GetRowCellDisplayText(LinhaAtual, "Código Loja")
                            '********* COLOCAR CÓDIGO DA LOJA =*********
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(CType(Me.GridView5, ColumnView).GetRowCellDisplayText(LinhaAtual, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' Nothing ticked leaves SelecaoLojaC empty, so the user is told and the function ends
            ' before any SQL is built.
            If SelecaoLojaC = "" Then
                UsarCLS.MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            End If

            ' Closes the parenthesis opened for the first store, so the OR list can be ANDed
            ' safely into the WHERE clause.
            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = Me.txtDataInicio.Text
            arzDataDoisRelatorio = Me.txtDataFim.Text
            ' Export tag is "DT", the start digits, "a", then the end digits, with the slashes
            ' removed. It is appended to the export file names.
            ArmazenaDataExporta = "DT" & Replace(Me.txtDataInicio.Text, "/", "") & "a" & Replace(Me.txtDataFim.Text, "/", "")
            ' Keeps a copy of the store condition without the "P." alias.
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")

            Me.PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            ' Lets the progress picture and wait cursor paint before the query blocks the UI
            ' thread.
            Application.DoEvents()

            Dim DataUm As String
            Dim DataUmComp As String
            Dim DataDois As String
            Dim DataDoisComp As String
            Dim ComandoSQL As String
            Dim FiltroLoja As String
            Dim FiltroSetor As String
            Dim FiltroFuncionario As String

            DataUm = UsarCLS.Formata_Data_Dados_ST(Me.txtDataInicio.Text)
            DataDois = UsarCLS.Formata_Data_Dados_ST(Me.txtDataFim.Text)

            ' Both bounds use the start date, because only the time of day matters in the slot
            ' subqueries. They drive a loop from 00:00:00 to 23:59:59 in 30-minute steps.
            DataUmComp = Me.txtDataInicio.Text & " 00:00:00"
            DataDoisComp = Me.txtDataInicio.Text & " 23:59:59"

            ' Each optional grouping adds a correlation to the slot subqueries, so a subquery
            ' counts only customers in the same outer group.
            If Me.chkTipoFuncionario.Checked = True Then
                FiltroFuncionario = " AND C2.[Nome Tipo Funcionário] = C.[Nome Tipo Funcionário]"
            Else
                FiltroFuncionario = ""
            End If

            If Me.chkSetor.Checked = True Then
                FiltroSetor = " AND C2.[Nome Setor Empresa] = C.[Nome Setor Empresa]"
            Else
                FiltroSetor = ""
            End If

            ' Grouping by store correlates each subquery to the outer store. Otherwise the
            ' subqueries are limited to all chosen stores by re-aliasing the OR list from P. to
            ' P2.
            If Me.chkLoja.Checked = True Then
                FiltroLoja = " AND P2.[Loja] = P.[Loja]"
            Else
                FiltroLoja = " AND " & Replace(SelecaoLojaC, "P.", "P2.")
            End If

            ComandoSQL = "SELECT "
            ' The SELECT columns added here must match the GROUP BY columns added below under the
            ' same checkboxes.
            If Me.chkLoja.Checked = True Then
                ComandoSQL = ComandoSQL & vbTab & "P.[Loja], "
            End If
            If Me.chkLoja.Checked = True Then
                ComandoSQL = ComandoSQL & vbTab & "L.[Nome Loja], "
            End If

            If Me.chkSetor.Checked = True Then
                ComandoSQL = ComandoSQL & vbTab & "C.[Nome Setor Empresa], "
            End If

            If Me.chkTipoFuncionario.Checked = True Then
                ComandoSQL = ComandoSQL & vbTab & "C.[Nome Tipo Funcionário], "
            End If

            ComandoSQL = ComandoSQL & "    P.[Data Venda], "

            ' Each pass adds one column counting distinct customers whose sale time falls in [slot
            ' start, slot start + 30 min) on the outer row's Data Venda. For example, the 08:00
            ' pass yields a column labelled '08:00 a 08:30'.
            Do While CDate(DataUmComp) < CDate(DataDoisComp)

                ' The 23:30 slot is handled apart so that it runs up to 23:59:59 inclusive and is
                ' labelled 'a 00:00'.
                If InStr(DataUmComp, "23:30:00") = 0 Then
                    ' A value shorter than 11 characters holds only a date, which is how a
                    ' midnight Date turns into a String. The slot then starts at 00:00:00.
                    If DataUmComp.Length < 11 Then
                        ComandoSQL = ComandoSQL & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) >= " & UsarCLS.Formata_Texto_Dados("00:00:00") & " AND CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) < " & UsarCLS.Formata_Texto_Dados(DateAdd(DateInterval.Minute, 30, CDate(DataUmComp)).ToLongTimeString) & FiltroSetor & FiltroFuncionario & FiltroLoja & " AND P2.[Composição] = 0 AND P2.[Data Venda] = P.[Data Venda]) '00:00: a " & DateAdd(DateInterval.Minute, 30, CDate(DataUmComp)).ToShortTimeString & "', "
                    Else
                        ComandoSQL = ComandoSQL & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) >= " & UsarCLS.Formata_Texto_Dados(CDate(DataUmComp).ToLongTimeString) & " AND CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) < " & UsarCLS.Formata_Texto_Dados(DateAdd(DateInterval.Minute, 30, CDate(DataUmComp)).ToLongTimeString) & FiltroSetor & FiltroFuncionario & FiltroLoja & " AND P2.[Composição] = 0 AND P2.[Data Venda] = P.[Data Venda]) '" & CDate(DataUmComp).ToShortTimeString & " a " & DateAdd(DateInterval.Minute, 30, CDate(DataUmComp)).ToShortTimeString & "', "
                    End If
                Else
                    ComandoSQL = ComandoSQL & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) >= " & UsarCLS.Formata_Texto_Dados(CDate(DataUmComp).ToLongTimeString) & " AND CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) <= " & UsarCLS.Formata_Texto_Dados("23:59:59") & FiltroSetor & FiltroFuncionario & FiltroLoja & " AND P2.[Composição] = 0 AND P2.[Data Venda] = P.[Data Venda]) '" & CDate(DataUmComp).ToShortTimeString & " a 00:00', "
                End If

                Try
                    ' Assigning the Date back to a String reformats it, which is why the length
                    ' test and the "23:30:00" test work on text.
                    DataUmComp = DateAdd(DateInterval.Minute, 30, CDate(DataUmComp))
                Catch ex As Exception

                End Try

            Loop

            ' A final column counts distinct customers for the whole day under the same filters. A
            ' customer seen in several slots is counted once here.
            ComandoSQL = ComandoSQL & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data Venda] = P.[Data Venda]" & FiltroSetor & FiltroFuncionario & FiltroLoja & " AND P2.[Composição] = 0) 'Total do Dia' "

            ComandoSQL = ComandoSQL & "FROM "
            ComandoSQL = ComandoSQL & vbTab & "[Produto] P INNER JOIN "
            ComandoSQL = ComandoSQL & vbTab & vbTab & "[Clientes] C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "
            ComandoSQL = ComandoSQL & vbTab & vbTab & vbTab & "LEFT OUTER JOIN [Lojas] L ON P.[Loja] = L.[Código Loja] "
            ComandoSQL = ComandoSQL & "WHERE "
            ' DataUm and DataDois are concatenated as returned by Formata_Data_Dados_ST.
            ' Composição = 0 appears in both the outer query and every subquery.
            ComandoSQL = ComandoSQL & "    P.[Data Venda] >= " & DataUm & " AND P.[Data Venda] <= " & DataDois & " AND " & SelecaoLojaC & " AND P.[Composição] = 0 "
            ComandoSQL = ComandoSQL & "GROUP BY "
            If Me.chkLoja.Checked = True Then
                ComandoSQL = ComandoSQL & vbTab & "L.[Nome Loja], "
            End If

            If Me.chkSetor.Checked = True Then
                ComandoSQL = ComandoSQL & vbTab & "C.[Nome Setor Empresa], "
            End If

            If Me.chkTipoFuncionario.Checked = True Then
                ComandoSQL = ComandoSQL & vbTab & "C.[Nome Tipo Funcionário], "
            End If

            ' P.[Loja] is grouped only with chkLoja on, so with it off there is one row per day
            ' for all the chosen stores.
            If Me.chkLoja.Checked = True Then
                ComandoSQL = ComandoSQL & vbTab & "P.[Loja], "
            End If
            ComandoSQL = ComandoSQL & "    P.[Data Venda]"

            ' Writes the full SQL text to a file before it runs.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", ComandoSQL)

            ' CarregaGridTotalLocal runs the query and fills GridControl1. On failure the cursor
            ' and progress picture are restored by the Finally.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl1, ComandoSQL, UsarCLS.TemWEB) = False Then
                UsarCLS.MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            Me.PbAguarde.Visible = False

            Me.GridView2.BestFitColumns()

            Application.DoEvents()

            ' An empty result is reported, but the function still returns True.
            If CType(Me.GridView2, BaseView).DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(Me.txtDataInicio, False)
            End If

            CarregaRelatorio2 = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, including the early Exit Function calls after the wait
            ' cursor was set.
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through the same path as the close button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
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
    ''' Re-expands every group after each regroup, so grouped rows of the result stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Previews the result grid with a page header and footer. Returns False when there is no data
    ''' or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean

        UsarCLS.RotinaErro = "PrintRelatorio"
        PrintRelatorioFRM = False

        Try

            Dim PSLink1 As PrintableComponentLink
            Dim phfPageHeaderFooter As PageHeaderFooter

            If CType(Me.GridView2, BaseView).DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The link gets its own PrintingSystem, and both are disposed after the preview
            ' closes.
            PSLink1 = New PrintableComponentLink(New PrintingSystem)

            PSLink1.Component = Me.GridControl1

            If Licenca_Multilojas = False Then
                TituloRelatorio = "Fluxo de Pessoas"
            Else
                ' Multi-store titles reuse the export tag. For example, "LJ01-03" becomes "Fluxo
                ' de Pessoas Loja:01-03".
                TituloRelatorio = "Fluxo de Pessoas" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            arzDataUmRelatorio = Me.txtDataInicio.Text
            arzDataDoisRelatorio = Me.txtDataFim.Text

            ' These fields and the handler are set before CreateDocument, because CreateDocument
            ' raises CreatePageHeaderArea.
            AddHandler PSLink1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim pahPageFooter As PageFooterArea

            pahPageFooter = New PageFooterArea()

            ' [Page #] and [Pages #] are placeholders that the printing system fills in for each
            ' page.
            pahPageFooter.Content.Add("Página [Page #] of [Pages #]")
            pahPageFooter.LineAlignment = BrickAlignment.Near
            phfPageHeaderFooter = New PageHeaderFooter(Nothing, pahPageFooter)

            Figura = Me.PictureBox1.Image

            PSLink1.PageHeaderFooter = phfPageHeaderFooter

            PSLink1.Margins.Bottom = 70
            PSLink1.Margins.Top = 110

            PSLink1.CreateDocument()

            ' The preview dialog is modal, so disposal happens only after the user closes it.
            PSLink1.ShowPreviewDialog()
            PSLink1.PrintingSystem.Dispose()
            PSLink1.Dispose()

            PrintRelatorioFRM = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' The first paint of the form moves focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler unhooks itself first, so later repaints never pull focus back to the
            ' start date.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidos_Paint
            LimpaeFoco(Me.txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            TickMarcadoOuNao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current ArmazenaMarcado value to every store row, then flips it and relabels the
    ''' button with the next action. For example, True ticks all rows, sets the text to "Desmarca
    ''' Todas" and leaves the flag False.
    ''' </summary>
    Private Sub TickMarcadoOuNao()
        Try
            Dim LinhaAtual As Integer
            For LinhaAtual = 0 To CType(GridView5, BaseView).DataRowCount - 1
                CType(GridView5, ColumnView).SetRowCellValue(LinhaAtual, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado = True Then
                Me.btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                Me.btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If CType(Me.GridView2, BaseView).DataRowCount > 0 Then
                ' The file name combines the period and store tags from the last CarregaRelatorio2
                ' run. Excel export takes the grid control, while HTML and TXT take GridView2.
                ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTFluxoPessoa" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgBox(ex.Message, 1, UsarCLS.paf_nome)
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If CType(Me.GridView2, BaseView).DataRowCount > 0 Then
                ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTFluxoPessoa" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgBox(ex.Message, 1, UsarCLS.paf_nome)
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If CType(Me.GridView2, BaseView).DataRowCount > 0 Then
                ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTFluxoPessoa" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgBox(ex.Message, 1, UsarCLS.paf_nome)
        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles all store groups between collapsed and expanded, tracked in
    ''' ArmazenaExpandeLoja.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If Me.ArmazenaExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    Me.ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    Me.ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
