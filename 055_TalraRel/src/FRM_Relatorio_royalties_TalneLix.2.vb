' Runs a royalties report form. On load it resets the month and year pickers to the current date.
' Under a multi-store license it fills a store checklist; otherwise it hides that checklist. The
' filter button checks the month range and year, turns the ticked stores into a SQL OR clause, and
' splices the dollar rate and percentage fields into an aggregate query over the Produto table.
' The result is loaded into GridControl1. The grid print and the Excel, text and HTML exports
' refuse to run while GridView2 has no rows.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Partial Public Class FRM_Relatorio_royalties_TalneLix

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If PageLoad reports failure the form closes at once. Any other exception during load is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Relatorio_royalties_TalneLix_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close() : Exit Sub
            End If
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when setup finishes without an exception. A False result makes the Load
    ''' handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' The routine, form and program names are stored in UsarCLS first. That way MontaMsgErro
        ' and MontaInsertErro in the Catch report under this context.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes"
            UsarCLS.ExeProgramaErro = "TalraRel"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            ' Under a multi-store license the store grid is filled and ToNaLoja is applied to
            ' GridView5. Without it the panel is hidden, and CarregaRelatorio later filters by
            ' UsarCLS.ConfigLoja alone.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
            End If
            CarregandoTela = False
            Me.Cursor = Cursors.Default
            Call DefaultValue_Opcoes(True)
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Sets both start and end month to the current month, so filtering straight away covers only
    ''' this month of the current year.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            cbMesA.Text = Now.Month.ToString
            cbMesB.Text = Now.Month.ToString
            cbAno.Text = Now.Year.ToString
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the grid is loaded, even when it holds no rows. It returns False on a
    ''' failed check, an empty store selection, a grid load failure or any exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Dim Comando, CIDE, IOF, IR, MesA, MesB, Ano, Dolar, TaxaRoy, TaxaBase As String
        Dim LojasSelecionadas As Boolean
        Try
            ' A month outside 1 to 12 stops the routine before any query is built, and focus
            ' returns to the offending field.
            If CDbl2(cbMesA.Text) < 1 Or
                CDbl2(cbMesA.Text) > 12 Then
                MsgBox("O mes início é inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbMesA, False)
                Exit Function
            End If
            If CDbl2(cbMesB.Text) < 1 Or
                CDbl2(cbMesB.Text) > 12 Then
                MsgBox("O mes fim é inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbMesB, False)
                Exit Function
            End If
            ' Start after end is rejected because the WHERE clause compares MONTH within one year.
            ' A span such as November to February cannot be expressed.
            If CDbl2(cbMesA.Text) > CDbl2(cbMesB.Text) Then
                MsgBox("O mes início não pode ser maior que o mes fim !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbMesA, False)
                Exit Function
            End If
            If SeVazio(cbAno.Text) Then
                MsgBox("Selecione o ano para o relatório !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbAno, False)
                Exit Function
            End If
            ' When ChkPortugues is checked, the query is prefixed with SET LANGUAGE so that
            ' Datename returns Portuguese month and weekday names.
            LojasSelecionadas = ChkPortugues.Checked
            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas Then
                ' Each row whose Marcar cell shows Checked adds its store code. For example,
                ' stores 3 and 7 give (C.Loja =3 or C.Loja =7), with the closing parenthesis
                ' appended after the loop.
                For i As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If
            ' Empty here means no row was ticked. The single-store branch always produces a
            ' clause.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus() : Exit Function
            End If
            SelecaoLojasC = SelecaoLojasC & ")"
            ' MesB receives the start month and MesA the end month. The WHERE clause below uses
            ' MesB as the lower bound and MesA as the upper bound.
            MesB = CStr(CInt(CDbl2(cbMesA.Text)))
            MesA = CStr(CInt(CDbl2(cbMesB.Text)))
            Ano = CStr(CInt(CDbl2(cbAno.Text)))
            ' Royalty, CIDE, IOF and IR are typed as percentages and divided by 100. The dollar
            ' rate and tax base are used as typed. Each value passes through crtNumero before
            ' being spliced into the SQL text.
            Dolar = crtNumero(CDbl2(txtDolar.Text)) : TaxaRoy = crtNumero((CDbl2(TxtRoyalties.Text) / 100)) : TaxaBase = crtNumero(CDbl2(TxtTxBase.Text))
            CIDE = crtNumero((CDbl2(TxtCIDE.Text) / 100)) : IOF = crtNumero((CDbl2(TxtIOF.Text) / 100)) : IR = crtNumero((CDbl2(TxtIR.Text) / 100))
            ' Removing C. turns the clause into (Loja =3 or Loja =7), which matches the unaliased
            ' Produto table in the FROM clause.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")
            PbAguarde.Visible = True : Me.Cursor = Cursors.WaitCursor : System.Windows.Forms.Application.DoEvents()
            If LojasSelecionadas Then Comando = " SET LANGUAGE 'Português (Brasil)' " & Chr(13)
            Comando = Comando & " SELECT " & Chr(13)
            Comando = Comando & "    [Loja]," & Chr(13)
            Comando = Comando & "	YEAR([Data Caixa]) 'Ano'," & Chr(13)
            Comando = Comando & "	UPPER(Datename(m,[Data Caixa])) 'Mês'," & Chr(13)
            Comando = Comando & "	DAY([Data Caixa]) 'Dia'," & Chr(13)
            Comando = Comando & "	UPPER(Datename(dw,[Data Caixa])) 'Dia Semana'," & Chr(13)
            ' Each column rebuilds the chain from the gross sum. With sales of 10000, Dolar 5,
            ' royalty 5, TaxaBase 0.8, CIDE 10, IOF 0.4 and IR 15: gross US$ is 2000, Royalties
            ' 100, Tax base 125, CIDE 12.5, IOF 0.5, IR 18.75, Income Taxes 31.75 and Net Royaltie
            ' 68.25.
            Comando = Comando & "	ROUND(SUM(Quantidade * Preço),2) 'Gross sales (R$)'," & Chr(13)
            ' A zero dollar rate or tax base makes SQL Server raise a divide-by-zero error, which
            ' reaches the Catch below.
            Comando = Comando & "	ROUND(SUM(Quantidade * Preço) / " & Dolar & ", 2) 'Gross sales (US$)'," & Chr(13)
            Comando = Comando & "	ROUND((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ", 2) 'Royalties'," & Chr(13)
            Comando = Comando & "	ROUND(((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ", 2) 'Tax base'," & Chr(13)
            Comando = Comando & "	ROUND((((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ") * " & CIDE & ", 2) 'CIDE'," & Chr(13)
            Comando = Comando & "	ROUND((((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ") * " & IOF & ", 2) 'IOF'," & Chr(13)
            Comando = Comando & "	ROUND((((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ") * " & IR & ", 2) 'IR'," & Chr(13)
            ' Income Taxes and Net Royaltie recompute the unrounded terms instead of adding the
            ' rounded columns. They can therefore differ by a cent from the sum of the displayed
            ' CIDE, IOF and IR.
            Comando = Comando & "	ROUND(((((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ") * " & CIDE & ") + ((((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ") * " & IOF & ") + ((((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ") * " & IR & "),2) 'Income Taxes'," & Chr(13)
            Comando = Comando & "	ROUND(((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") -  ((((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ") * " & CIDE & " + (((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ") * " & IOF & " + (((SUM(Quantidade * Preço) / " & Dolar & ") * " & TaxaRoy & ") / " & TaxaBase & ") * " & IR & "),2)  'Net Royaltie'" & Chr(13)
            Comando = Comando & " FROM " & Chr(13)
            Comando = Comando & "	[Produto] " & Chr(13)
            Comando = Comando & " WHERE " & Chr(13)
            Comando = Comando & " 	Composição = 0 AND " & Chr(13)
            Comando = Comando & " 	YEAR([Data Caixa])=" & Ano & " AND " & Chr(13)
            Comando = Comando & " 	(MONTH([Data Caixa])>=" & MesB & " And MONTH([Data Caixa])<=" & MesA & ")  " & Chr(13)
            Comando = Comando & "    AND " & SelecaoLojas & Chr(13)
            ' Rows are grouped per store and calendar day. The month and weekday are shown as
            ' upper-case names.
            Comando = Comando & " GROUP BY " & Chr(13)
            Comando = Comando & "	[loja]," & Chr(13)
            Comando = Comando & "	YEAR([Data Caixa])," & Chr(13)
            Comando = Comando & "	UPPER(Datename(m,[Data Caixa]))," & Chr(13)
            Comando = Comando & "	DAY([Data Caixa])," & Chr(13)
            Comando = Comando & "	UPPER(Datename(dw,[Data Caixa]))" & Chr(13)
            Comando = Comando & " ORDER BY " & Chr(13)
            Comando = Comando & "	[loja]," & Chr(13)
            Comando = Comando & "	YEAR([Data Caixa])," & Chr(13)
            ' The month name is grouped but the month number is not, so MIN(MONTH) supplies a
            ' numeric month to sort by. Sorting on the name would order months alphabetically.
            Comando = Comando & "	MIN(MONTH([Data Caixa]))," & Chr(13)
            Comando = Comando & "	DAY([Data Caixa])," & Chr(13)
            Comando = Comando & "	UPPER(Datename(dw,[Data Caixa]))" & Chr(13)
            ' The finished query text is written to a file before it runs.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)
            ' CarregaGridTotalLocal runs the query into GridControl1. If it fails, the Finally
            ' block still hides the progress bar and restores the cursor.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Comando, UsarCLS.TemWEB) Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome) : Exit Function
            End If
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
            ' An empty result still counts as success. DefaultValue_Opcoes(False) is called only
            ' when rows came back.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                cbMesA.Focus()
            Else
                Call DefaultValue_Opcoes(False)
            End If
            CarregaRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False : Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form through CloseFRM.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM() : e.Handled = False : Exit Sub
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
    ''' Opens the grid print preview.
    ''' </summary>
    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The 40-column print calls PrintProdutoVendido with CAIXA, the ini path and the terminal
    ''' number. It does not check whether the grid has rows.
    ''' </summary>
    Private Sub PbMenuImprimeProdutos40Col_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos40Col.Click
        Try
            PrintProdutoVendido("CAIXA", "C:\Ms\Sellerionet\Sellerionet.ini", UsarCLS.TerminalNumero)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Excel, text and HTML exports all refuse to run on an empty GridView2 and default to the
    ''' Relatorios folder.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome) : Exit Sub
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome) : Exit Sub
            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome) : Exit Sub
            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-expands every group after the user regroups, so a new grouping never leaves rows hidden.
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

    ''' <summary>
    ''' Builds a printable link over GridControl1 with a custom header and a page-number footer,
    ''' then shows the preview. It returns False when there are no rows or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        UsarCLS.RotinaErro = "PrintRelatorio"
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome) : Exit Function
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            ' TituloRelatorio and Figura are shared state read by Link_CreatePageHeaderArea. Both
            ' must be set before CreateDocument builds the pages.
            link.Component = GridControl1 : TituloRelatorio = "Venda de Produtos"
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are replaced by the printing system with the current page
            ' number and the total page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim phf As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)
            Dim phfheader As DevExpress.XtraPrinting.BrickGraphics
            Figura = PictureBox1.Image
            link.PageHeaderFooter = phf
            ' The top margin is larger than the bottom one to leave space for the page header area
            ' drawn by the handler.
            link.Margins.Bottom = 70 : link.Margins.Top = 110
            link.CreateDocument() : link.ShowPreviewDialog()
            PrintRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_Relatorio_royalties_TalneLix_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler unhooks itself, so focus moves to the start month only on the first
            ' paint.
            RemoveHandler Me.Paint, AddressOf FRM_Relatorio_royalties_TalneLix_Paint
            cbMesA.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' A right click switches all store groups between collapsed and expanded.
            ' ExpandirLojas remembers which state was applied last.
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups() : ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups() : ExpandirLojas = True
                End If
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
