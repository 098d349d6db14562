' Loads every row of the [Plano de Contas] table into a DevExpress grid, then lets the user
' print-preview it or export it as Excel, HTML or text. On load the form prepares itself through
' PageLoadFRM and closes itself if that fails. The filter button runs CarregaRelatorio, which
' builds the query and fills GridControl2. The print and export handlers first check that
' GridView1 has rows. Each routine writes its name to UsarCLS.RotinaErro before its Try block, so
' any error passed to MontaMsgErro and MontaInsertErro is tagged with the routine that raised it.
Imports System
Imports System.Data.SqlClient
Imports Pelvatra.PowerTouch.PowerButtonEnum

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraPrinting.Preview

Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data.Common
Imports System.Web
Imports System.Web.Mail
Imports System.Web.HttpServerUtility
Imports System.Security.Cryptography
Imports System.Math

Public Class FRM_Listagem_Plano_Conta
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' If PageLoadFRM returns False, the form closes itself as soon as it loads. Exceptions here
    ''' are swallowed, because PageLoadFRM already reports its own errors.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If PageLoadFRM() Then Application.DoEvents() Else Me.Close()

        Catch excecao As Exception
        End Try
    End Sub

    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        ' The routine name is set outside the Try block, so it is already in place when any error
        ' is logged.
        UsarCLS.RotinaErro = "PageLoadFRM"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio de Listagem de Plano de Contas"
            UsarCLS.ExeProgramaErro = "SelleRio Office"
            LimpaTxtTela()
            LimpaeFoco(btFiltrar, False)
            PageLoadFRM = True
        Catch excecao As Exception

            UsarCLS.MontaMsgErro(excecao.Message, True)
            UsarCLS.MontaInsertErro(excecao.Message)
        Finally
            ' Runs on both the success path and the error path, so the cursor never stays busy
            ' after setup.
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try

        Catch excecao As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch excecao As Exception
        End Try
    End Sub

    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False

        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try

            ' The indicator and the wait cursor are set first. DoEvents then lets the form repaint
            ' before the query blocks the UI thread.
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Dim Comandosql As String
            ' The query has no filter or parameters and reads the whole table. Rows with the same
            ' plan number are ordered by account name.
            Comandosql = "SELECT "
            Comandosql += "	[Número Plano], "
            Comandosql += "	[Nome Conta], "
            Comandosql += "	[Percentual Esperado], "
            Comandosql += "	[Operador] "

            Comandosql += "FROM "
            Comandosql += "	[Plano de Contas] "

            Comandosql += "ORDER BY "
            Comandosql += "	[Número Plano], "
            Comandosql += "	[Nome Conta]"

            ' The final SQL text is written to a file before the query runs, so the exact command
            ' can be inspected afterwards.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comandosql)

            ' On a load failure the function exits early and returns False. The Finally block
            ' still hides the indicator and restores the cursor.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Comandosql, UsarCLS.TemWEB) Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
            ' An empty result still counts as success and returns True. The user only gets an
            ' informational message.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(btFiltrar, False)
            End If

            CarregaRelatorio = True
        Catch excecao As Exception

            UsarCLS.MontaMsgErro(excecao.Message, True)
            UsarCLS.MontaInsertErro(excecao.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch execcao As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Pressing Escape closes the form the same way as the exit menu button does.
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If

        Catch execcao As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch execcao As Exception
        End Try
    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Every group is expanded again after any regrouping, so all detail rows stay visible
            ' in the grid and in any output built from it.
            GridView1.ExpandAllGroups()
        Catch execcao As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch execcao As Exception
        End Try
    End Sub

    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False

        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Try
            ' Printing an empty grid is refused before any printing objects are created.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim printingSystem1 As New DevExpress.XtraPrinting.PrintingSystem
            ' The link renders GridControl2 into printingSystem1, which owns the generated pages.
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(printingSystem1)

            link.Component = GridControl2

            ' TituloRelatorio and Figura are assigned before CreateDocument. CreateDocument is the
            ' step that raises the page-header handler attached below.
            TituloRelatorio = "Listagem de Plano de Contas"

            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea()


            ' [Page #] is the current page number and [Pages #] is the total page count, both filled in by
            ' the printing system.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")

            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' No header content is passed here, only the footer. The page header comes from the
            ' CreatePageHeaderArea handler.
            Dim ph As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            Figura = PictureBox1.Image

            link.PageHeaderFooter = ph

            ' The top margin is larger than the bottom one, leaving room for the header area above
            ' the grid.
            link.Margins.Bottom = 70
            link.Margins.Top = 110

            link.CreateDocument()

            ' The preview dialog is modal. Both objects are disposed only after the user closes
            ' it.
            link.ShowPreviewDialog()
            link.Dispose()
            printingSystem1.Dispose()

            PrintRelatorioFRM = True
        Catch excecao As Exception

            UsarCLS.MontaMsgErro(excecao.Message, True)
            UsarCLS.MontaInsertErro(excecao.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

        Catch execcao As Exception
        End Try

    End Sub


    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            ' Excel export takes the grid control, while the HTML and text exports below take the
            ' grid view. Each export receives a default folder, a file name and a file-type
            ' filter.
            If GridView1.DataRowCount > 0 Then ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "ListagemPlanoDeContas.xls", "Arquivos Excel (*.xls)|*.xls") Else MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
        Catch execcao As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount > 0 Then ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "ListagemPlanoDeContas.html", "Arquivos html (*.html)|*.html") Else MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)

        Catch execcao As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount > 0 Then ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "ListagemPlanoDeContas.txt", "Arquivos Texto (*.txt)|*.txt", "", True) Else MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
        Catch execcao As Exception
        End Try

    End Sub

End Class
