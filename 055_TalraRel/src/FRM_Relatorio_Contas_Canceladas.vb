' Lists cancelled accounts for a date range and a chosen set of stores, then lets the user
' preview, print or export the result. On load, PageLoad sets both dates to today. It fills the
' store grid when Licenca_Multilojas is set and hides the store panel otherwise, then runs
' MarcaLojaDesmarca once. Filtrar checks the period and builds an OR filter from the checked store
' codes. It then assembles a SELECT that joins the cancelled accounts to clients and loads
' GridControl1 through CarregaGridTotalLocal. Printing and the exports work on
' GridControl1/GridView2 and stop with a message when the grid has no rows.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports ClassesMisterChefNet

Public Class FRM_Relatorio_Contas_Canceladas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variavel"

    ''' <summary>
    ''' Value the next MarcaLojaDesmarca call writes into every store's Marcar cell; that call then
    ''' flips it, so each click of btMarcarTodos alternates between checking and unchecking all
    ''' stores.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded, so each right-click on GridView5 does the
    ''' opposite of the last one.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store filter built by Filtrar with the C. alias, for example "(C.Loja =1 or C.Loja =3)" when
    ''' stores 1 and 3 are checked.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    ''' <summary>
    ''' Same filter as SelecaoLojasC with every "C." removed, for example "(Loja =1 or Loja =3)".
    ''' </summary>
    Private SelecaoLojas As String = ""

#End Region

#Region "Propriedade"


#End Region

#Region "Metodo"

    ''' <summary>
    ''' PageLoad returns False only when an exception was caught and reported, and in that case the
    ''' form closes at once.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCancelados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If PageLoad() = False Then
                Me.Close()
            Else

                ' Lets pending window messages run so the form finishes drawing after the load
                ' work.
                System.Windows.Forms.Application.DoEvents()

            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Function PageLoad() As Boolean

        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Produtos Cancelados"
            UsarCLS.ExeProgramaErro = "TalraRel"

            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store licence the user picks stores in the grid; without it Filtrar
            ' uses UsarCLS.ConfigLoja and the panel is not needed.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' ArmazenaMarcado starts False, so this first call unchecks every store, sets the
            ' button to "Marca Todas" and flips the flag to True, ready for the first click to
            ' check them all.
            MarcaLojaDesmarca()

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    Private Sub LimpaTxtTela()

        Try

            ' ToShortDateString drops the time, so the string converts back to today at midnight
            ' in both editors.
            txtDataInicio.DateTime = Now.ToShortDateString()
            txtDataFim.DateTime = Now.ToShortDateString()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True once the grid is loaded, even when no rows came back. Returns False for an
    ''' invalid period, no store checked, a failed grid load or an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Dim strSQL As String
        Dim intI As Integer
        UsarCLS.RotinaErro = "Filtrar"

        Filtrar = False

        Try

            '
            ' verifica se o período é válido.
            '
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                FuncoesDados.LimpaeFoco(Me.txtDataInicio, False)
                Exit Function
            End If

            ' Cleared first so stores from an earlier run are never carried into the new filter.
            SelecaoLojas = ""
            SelecaoLojasC = ""

            Me.Cursor = Cursors.WaitCursor

            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            Else
                ' A row counts as chosen when the display text of its Marcar cell is "Checked".
                ' The first chosen store opens the parenthesis, and each later one adds " or
                ' C.Loja =" and its code.
                For intI = 0 To GridView5.DataRowCount - 1

                    If (GridView5.GetRowCellDisplayText(intI, "Marcar")) = "Checked" Then

                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(intI, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(intI, "Código Loja")
                        End If

                    End If

                Next
            End If

            ' The closing parenthesis is added here for both branches. An empty filter can only
            ' come from the multi-store branch, when no store is checked.
            If SelecaoLojasC <> "" Then
                SelecaoLojasC = SelecaoLojasC & ")"
            Else
                MontaMsgBox("Escolha uma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            Me.Cursor = Cursors.WaitCursor
            PbAguarde.Visible = True
            System.Windows.Forms.Application.DoEvents()

            ' These shared fields receive the dates formatted for the query; PrintRelatorio later
            ' overwrites them with the raw editor text.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)


            ' The left outer join keeps cancelled accounts that have no matching client, with the
            ' client columns then Null. A client matches only when both its code and its store
            ' agree. Both date limits are inclusive, and rows are ordered by cash date and then by
            ' cancellation time.
            strSQL = "SELECT "
            strSQL = strSQL & "    C.*, "
            strSQL = strSQL & "    L.[Nome Cliente], "
            strSQL = strSQL & "    L.[Telefone] As [Telefone Cliente]"
            strSQL = strSQL & "FROM "
            strSQL = strSQL & "    [Contas Canceladas] C "
            strSQL = strSQL & "    Left Outer Join" & vbTab & "[Clientes] L  ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.[Loja] "
            strSQL = strSQL & "WHERE "
            strSQL = strSQL & "    C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC & " "
            strSQL = strSQL & "ORDER BY "
            strSQL = strSQL & "    C.[Data Caixa], "
            strSQL = strSQL & "    C.[Data/Hora Cancelamento]"

            ' The finished SQL text is written to a file before it runs.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", strSQL)

            ' On a failed load the function exits with False; the Finally block still restores the
            ' cursor and hides PbAguarde.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, strSQL, UsarCLS.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar a grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            '
            ' verifica se achou registros.
            '
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, UsarCLS.paf_nome)
                LimpaeFoco(Me.txtDataInicio, False)
            End If

            Filtrar = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
        End Try

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try

            FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            '
            ' ESC
            '
            If e.KeyCode = Keys.Escape Then
                ' Escape closes the form the same way as the close menu item, resetting the dates
                ' first.
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()

        Try

            LimpaTxtTela()
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Regrouping would otherwise leave groups collapsed and hide the rows.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try
            '
            ' Expande todos os groups
            '
            Me.GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            Filtrar()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            '
            ' Expande todos os groups
            '
            Me.GridView5.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' imprime o relatório
    ''' </summary>
    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click

        Try

            PrintRelatorio()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' imprime o relatório
    ''' </summary>
    Private Function PrintRelatorio() As Boolean

        Dim objPrinter As DevExpress.XtraPrinting.PrintableComponentLink
        Dim pf As DevExpress.XtraPrinting.PageHeaderFooter
        Dim area As DevExpress.XtraPrinting.PageFooterArea
        PrintRelatorio = False

        Try

            ' Without rows there is nothing to print, so the preview is never built.
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            '
            ' cria o objeto print
            '
            objPrinter = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            '
            ' pega o grid do form
            '
            objPrinter.Component = GridControl1

            ' insere informacoes de data e header e footer
            TituloRelatorio = "Contas Canceladas"
            ' The header needs readable dates, not the query format Filtrar stored in these
            ' fields.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            '
            ' eventos do drawheader. Para desenhar as figuras.
            '
            AddHandler objPrinter.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            '
            ' insere pages number no footer
            '
            area = New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] is the page number and [Pages #] is the page count.
            area.Content.Add("Página [Page #] of [Pages #]")
            area.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Footer only: the header slot is Nothing because the header comes from the
            ' CreatePageHeaderArea handler. The [Page #] and [Pages #] placeholders are filled in
            ' by the printing system.
            pf = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, area)

            '
            ' desenha a figura
            '
            Figura = PictureBox1.Image

            objPrinter.PageHeaderFooter = pf
            ' The top margin is larger than the bottom to leave room for the header drawn by the
            ' handler.
            objPrinter.Margins.Bottom = 70
            objPrinter.Margins.Top = 110

            objPrinter.Landscape = True

            ' The document must be created before the preview. ShowPreviewDialog is modal, so the
            ' disposals only run after the user closes the preview.
            objPrinter.CreateDocument()
            objPrinter.ShowPreviewDialog()
            objPrinter.PrintingSystem.Dispose()
            objPrinter.Dispose()

            PrintRelatorio = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Paint fires many times; this flag makes the start-date focus happen only on the first paint.
    ''' </summary>
    Private FocoInicialDado As Boolean = False

    Private Sub FRM_RelatorioProdutosCancelados_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

            If FocoInicialDado Then Exit Sub
            FocoInicialDado = True
            txtDataInicio.Focus()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click

        Try
            MarcaLojaDesmarca()
        Catch ex As Exception
        End Try


    End Sub

    Private Sub MarcaLojaDesmarca()

        Dim intI As Integer

        Try

            For intI = 0 To GridView5.DataRowCount - 1

                GridView5.SetRowCellValue(intI, "Marcar", ArmazenaMarcado)

            Next

            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Only the right button acts; other clicks are left to the grid's normal handling.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles GridView5.MouseDown

        Try

            If e.Button = MouseButtons.Right Then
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

#End Region

#Region "Menu"

    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click

        Try

            ' All three exports check for rows first. The Excel export is given the GridControl,
            ' while HTML and TXT are given the GridView.
            If GridView2.DataRowCount > 0 Then
                '
                ' exporta para excel
                '
                FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click

        Try
            If GridView2.DataRowCount > 0 Then
                '
                ' exporta para html
                '
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click

        Try
            If GridView2.DataRowCount > 0 Then
                '
                ' exporta para txt
                '
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
