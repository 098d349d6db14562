' Lists reprinted orders from the [Contas Reimpressas] table for a date range and a set of stores,
' then prints or exports that list with DevExpress. On load the dates are set to today and, under
' a multi-store licence, the store grid (GridView5) is filled and every store is unmarked. Filtrar
' turns the checked stores and the two dates into one SQL query and loads the result into
' GridControl2. Print and export read that result and work only when GridView1 has rows. Filtrar
' and printing also set shared module values such as RotinaErro and the report dates.
Imports FuncoesDados.UsarCLS
Imports FuncoesDados.FuncoesDados
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting

Public Class FRM_Relatorio_Reimpressao_Pedidos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    Public Sub New()
        MyBase.New()
        'Chamada requerida pelo Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Value that the next MarcaDesmarca call writes into every "Marcar" cell; that call then flips
    ''' it.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded, so each right-click on the store grid does the
    ''' opposite of the last one.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim PodeFechar As Boolean
    ''' <summary>
    ''' Store filter with "C." prefixes, rebuilt on every filter run; SelecaoLojas holds the same
    ''' text without the prefixes.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    Public NomeRelatorio As String
    ''' <summary>
    ''' True only until the first Paint, so the start date gets focus once and not on every repaint.
    ''' </summary>
    Dim AberturaTela As Boolean = True


#Region " Page Load "

    Private Sub FRM_RelatorioConsumoClientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If setup fails, the form closes before the user sees it.
            If Not PageLoad() Then Me.Close() : Exit Sub
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        RotinaErro = "PageLoad1"

        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Pedidos Reimpressos"
            UsarCLS.ExeProgramaErro = "TalraRel"
            Call LimpaCampos()
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' The date fields stay disabled while the store list loads and are enabled again once
            ' it is done.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store licence the store panel is hidden, and Filtrar uses
            ' ConfigLoja as the only store.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            Call MarcaDesmarca()
            Me.Cursor = Cursors.Default

            ' Reached only if every step succeeds. An exception shows and logs the message and
            ' returns False, which makes the Load handler close the form.
            PageLoad = True
        Catch excecao As Exception
            MontaMsgErro(excecao.Message, True)
            MontaInsertErro(excecao.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' Converting the short date string back to a date drops the time, so both fields start
            ' at midnight today.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)
        Catch excecao As Exception
        End Try
    End Sub

#End Region

#Region "Filtrar"

    Private Function Filtrar() As Boolean
        Filtrar = False
        RotinaErro = "Filtrar"

        Try
            ' An invalid period leaves the result False and moves focus to the start date without
            ' querying.
            If Not VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then txtDataInicio.Focus() : Exit Function
            Me.Cursor = Cursors.WaitCursor
            PbAguarde.Visible = True
            Application.DoEvents()
            'Pega as Lojas Selecionadas

            SelecaoLojasC = ""
            SelecaoLojas = ""

            If Licenca_Multilojas Then

                ' Builds an OR chain from the checked rows. For example, checked stores 1 and 3
                ' give "(C.Loja =1 or C.Loja =3". A row counts only when the displayed text of its
                ' "Marcar" cell is exactly "Checked".
                For i As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If Me.SelecaoLojasC = "" Then
                            Me.SelecaoLojasC = "(C.Loja =" + GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            Me.SelecaoLojasC = Me.SelecaoLojasC + " or C.Loja =" + GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next i

            Else
                Me.SelecaoLojasC = "(C.Loja =" + ConfigLoja
            End If


            ' No checked store gives an empty string, so the user is warned and nothing is
            ' queried; the Finally block still resets the cursor and the wait image.
            If Me.SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja!", 2, paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closing the parenthesis keeps the OR group apart from the date conditions joined by
            ' AND later in the query.
            SelecaoLojasC = SelecaoLojasC + ")"
            ' Strips the "C." prefixes: "(C.Loja =1 or C.Loja =3)" becomes "(Loja =1 or Loja =3)".
            ' The query line then renames each Loja to [Código Loja].
            SelecaoLojas = Replace(Me.SelecaoLojasC, "C.", "", 1, -1, CompareMethod.Binary)

            Dim comandoSQL As String
            ' The dates are formatted for the SQL text. These shared variables are later
            ' overwritten with the raw field text by PrintRelatorio.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)
            comandoSQL = "SELECT * FROM  [Contas Reimpressas] "
            ' Both date bounds are inclusive. Rows are sorted by cash date, then by reprint
            ' timestamp.
            comandoSQL = comandoSQL & "WHERE " & Replace(SelecaoLojas, "Loja", "[Código Loja]") & " AND [Data Caixa]>= " & arzDataUmRelatorio & " AND [Data Caixa]<= " & arzDataDoisRelatorio & " ORDER BY [Data Caixa], [Data/Hora Reimpressão]"
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, Me.GridControl2, comandoSQL, UsarCLS.TemWEB) Then MontaMsgBox("Erro ao carregar grade!", 2, paf_nome) : Exit Function
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' An empty result only warns the user; the method still returns True.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado!", 2, paf_nome)
                txtDataInicio.Focus()
            End If
            Filtrar = True
        Catch excecao As Exception
            MontaMsgErro(excecao.Message, True)
            MontaInsertErro(excecao.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call FechaTela()
        Catch excecao As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through FechaTela.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Call FechaTela()
                    e.Handled = False
                    Exit Sub
            End Select
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            ' The dates are reset to today before the form closes.
            Call LimpaCampos()
            Me.Close()
        Catch excecao As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any regrouping of the result grid re-expands every group, so no rows stay hidden under
    ''' collapsed groups.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call Filtrar()
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch excecao As Exception
        End Try
    End Sub

#End Region

#Region "Imprimir"

    Private Sub PbMenuImprimeValores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeValores.Click
        Try
            Call PrintRelatorio()
        Catch excecao As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Wraps GridControl2 in a PrintableComponentLink with a new PrintingSystem, adds a header
    ''' handler and a page-number footer, then opens a preview. Both objects are disposed once the
    ''' preview returns.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean

        PrintRelatorio = False
        RotinaErro = "ImprimeValores"

        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor
            Dim link As New PrintableComponentLink(New PrintingSystem)

            link.Component = CType(GridControl2, IPrintable)

            ' Title, period and image are set on shared variables before the document is built;
            ' the dates here are the plain field text, not the SQL format used by Filtrar.
            TituloRelatorio = "Pedidos Reimpressos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' Create a page header area to print the report data.
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            ' Create a page footer area which has one entry  
            ' and is aligned to the near (left) margin.
            Dim footer As PageFooterArea = New PageFooterArea()
            ' Page placeholders are filled in per page by the printing system; the footer sits at
            ' the near margin.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Near
            '' Set the header and footer to the link.
            Dim headerFooter As PageHeaderFooter = New PageHeaderFooter(Nothing, footer)

            Figura = PictureBox1.Image
            link.PageHeaderFooter = headerFooter
            '' Adjust the page margins
            link.Margins.Bottom = 70
            link.Margins.Top = 100
            ' The document must be built before the preview. ShowPreviewDialog is modal, so the
            ' disposal below happens only after the preview closes.
            link.CreateDocument()
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()
            PrintRelatorio = True

        Catch excecao As Exception
            MontaMsgErro(excecao.Message, True)
            MontaInsertErro(excecao.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

#End Region

    Private Sub FRM_RelatorioConsumoClientes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Focuses the start date on the first paint only, after the form is visible.
            If AberturaTela Then
                txtDataInicio.Focus()
            End If
            AberturaTela = False
        Catch excecao As Exception
        End Try
    End Sub

#Region "Eventos"

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call MarcaDesmarca()
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub MarcaDesmarca()
        Try
            ' Writes the same value into every store row whether it was checked or not.
            For i As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next i

            If MarcarTodos Then
                btMarcarTodos.Text = "Desmarcar todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar todos"
                MarcarTodos = True
            End If
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Only the right button toggles store groups between all collapsed and all expanded.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch excecao As Exception
        End Try
    End Sub

#End Region

#Region " Exportação "

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser exportado!", 2, paf_nome)
                Exit Sub
            End If
            ' Each export button refuses an empty list. The arguments give a default folder, file
            ' name and filter string; text and HTML take GridView1, while Excel takes
            ' GridControl2.
            ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPedidosReimpressos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser exportado!", 2, paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPedidosReimpressos.xls", "Arquivos xml (*.xml)|*.xml")
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser exportado!", 2, paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPedidosReimpressos.html", "Arquivos html (*.html)|*.html")
        Catch excecao As Exception
        End Try
    End Sub

#End Region

End Class
