' Lets the user pick columns of the Estoque table and shows only those columns in a second grid,
' which can then be printed. On load, GridControl1 is filled with each column name and data type
' that the column catalogue reports for that table. btFiltrar_Click reads the selected rows back,
' builds a bracketed column list and loads the SELECT result into GridControl2. PBImprime_Click
' turns GridControl2 into a printable document. It first copies the form's picture into Figura,
' because the header event raised during document creation draws that image.
Imports System.Data.SqlClient

Public Class FrmRelatoriosPersonalizadosEstoque
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only by Link_CreatePageHeaderArea. It must be set before CreateDocument runs, so the
    ''' header shows whatever picture PictureBox1 holds at print time.
    ''' </summary>
    Private Figura As System.Drawing.Bitmap

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        CarregaGridTotalLocal(FuncoesDados.UsarCLS.ConexaoDados, Me.GridControlLojas, "Execute LojasSelecionaRelatorios", UsarCLS.TemWEB)

    End Sub

    ''' <summary>
    ''' The rows bound here have COLUMN_NAME and DATA_TYPE fields. btFiltrar_Click reads COLUMN_NAME
    ''' from the selected rows, so the query text and that field name must stay in step.
    ''' </summary>
    Public Sub CarregaCamposCombo()
        Dim sSql As String = "SELECT COLUMN_NAME,DATA_TYPE FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Estoque' "

        ' When the connection is closed, Fill opens it and closes it again afterwards, so nothing
        ' here manages the connection state.
        Dim dad As New SqlClient.SqlDataAdapter(sSql, ConexaoFuncoesDados)
        Dim ds As New DataTable
        dad.Fill(ds)
        GridControl1.DataSource = ds.DefaultView

    End Sub

    Private Sub FrmRelatoriosVendasvb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregaCamposCombo()
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The result view's columns and styles are cleared first, so columns from an earlier selection
    ''' don't stay on when a narrower selection is loaded.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        GridView2.ClearColumnErrors()
        GridView2.Columns.Clear()
        GridView2.RestoreDefaultStyles()

        Dim strCampos As String
        Dim row As Integer

        Try
            For Each row In GridView1.GetSelectedRows
                ' Each name gets square brackets and any "]" inside it is doubled, so a column
                ' named Qtd]X becomes [Qtd]]X] and stays one identifier in the SQL. Appending ""
                ' turns a Nothing cell value into an empty string before Replace.
                strCampos = strCampos + ("[" & Replace(GridView1.GetRowCellValue(row, "COLUMN_NAME") & "", "]", "]]") & "],")
            Next

            ' This drops the trailing comma: "[A],[B]," becomes "[A],[B]". With no row selected,
            ' strCampos stays Nothing and .Length throws. The Catch then shows the error message,
            ' with the grid already emptied.
            strCampos = Mid(strCampos, 1, strCampos.Length - 1)
            CarregaGridTotalLocal(FuncoesDados.UsarCLS.ConexaoDados, GridControl2, "Select " + strCampos + " From Estoque ", UsarCLS.TemWEB)
            ' A selection that loads no rows still gets its columns, and the user is told that
            ' nothing matched.
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro foi selecionado com o critério utilizado.", MsgBoxStyle.Information Or MsgBoxStyle.Question, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox("Erro: " + ex.Message)
        End Try
    End Sub

    Private Sub panelDataGrid_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelDataGrid.Paint

    End Sub

    Private Sub StiOutlookBarInfosProdutos_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles StiOutlookBarInfosProdutos.Paint
    End Sub

    Private Sub chkGrupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkSubgrupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Called while PBImprime_Click builds the document. The footer is drawn here as well; its
    ''' bricks land in the page footer because CreatePageFooter switches the graphics modifier.
    ''' </summary>
    Sub Link_CreatePageHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        CreatePageHeader(e.Graph, "Estoque de Produtos", Figura, Color.Black)
        CreatePageFooter(e.Graph)
    End Sub

    ''' <summary>
    ''' Puts the current date at the left, then a far-aligned text with page numbers filled into {0}
    ''' and {1}. Both rectangles have zero width, and AutoWidth on the second brick lets it size to
    ''' its text.
    ''' </summary>
    Private Sub CreatePageFooter(ByVal gr As DevExpress.XtraPrinting.BrickGraphics)
        gr.Font = New Font("Arial", 8, FontStyle.Regular)
        gr.BackColor = Color.Transparent
        gr.Modifier = DevExpress.XtraPrinting.BrickModifier.PageFooter
        Dim rec As New RectangleF(100, 0, 0, gr.Font.Height)
        Dim rrr As New RectangleF(0, 0, 0, gr.Font.Height)
        Dim br As DevExpress.XtraPrinting.PageInfoBrick = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "dd/MM/yyyy", Color.Black, rrr, DevExpress.XtraPrinting.BorderSide.None)
        br = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "Sistema SelleRio.net Versão " + FuncoesDados.UsarCLS.ConfigVersao + "." + UsarCLS.ConfigRelease + "                            Pág. {0} de {1}", Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
        br.Url = "www.vendor-site.example"
        br.Hint = br.Url
        br.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far
        br.AutoWidth = True


    End Sub

    ''' <summary>
    ''' Builds a two-row table with the image on the first row and the title on the second, then
    ''' adds a far-aligned brick that holds only a space. imgTitle must be an image, since its Width
    ''' and Height size the first row.
    ''' </summary>
    Private Sub CreatePageHeader(ByVal gr As DevExpress.XtraPrinting.BrickGraphics, ByVal reportName As String, ByVal imgTitle As Image, ByVal c As Color)
        gr.BackColor = Color.Transparent
        gr.Modifier = DevExpress.XtraPrinting.BrickModifier.PageHeader

        gr.Font = New Font("Arial", 14, FontStyle.Bold)
        Dim rec As New RectangleF(0, 0, 0, gr.Font.Height)

        Dim table As New DevExpress.XtraPrinting.PageTableBrick
        Dim row As New DevExpress.XtraPrinting.TableRow

        'Imagem
        Dim brimg As New DevExpress.XtraPrinting.PageImageBrick
        brimg.Image = imgTitle
        brimg.Rect = New RectangleF(0, 0, imgTitle.Width, imgTitle.Height)
        brimg.Sides = DevExpress.XtraPrinting.BorderSide.None
        brimg.BackColor = Color.Transparent
        row.Bricks.Add(brimg)
        table.Rows.Add(row)

        Dim br As New DevExpress.XtraPrinting.PageInfoBrick
        row = New DevExpress.XtraPrinting.TableRow
        br.Format = reportName
        br.ForeColor = c
        br.Rect = rec
        br.Sides = DevExpress.XtraPrinting.BorderSide.None
        row.Bricks.Add(br)
        table.Rows.Add(row)

        gr.DrawBrick(table)
        table.UpdateSize()

        ' The font is switched after the table is drawn, so only the later brick uses the smaller
        ' 8-point bold size.
        gr.Font = New Font("Arial", 8, FontStyle.Bold)
        Dim rrr As New RectangleF(0, 0, 0, gr.Font.Height)
        Dim rec2 As New RectangleF(0, 0, 0, gr.Font.Height)
        Dim _Formula As String = " "
        br = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.None, _Formula, Color.Black, rec2, DevExpress.XtraPrinting.BorderSide.None)
        br.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far
        br.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
        br.AutoWidth = True

    End Sub

    ''' <summary>
    ''' The order matters. The header handler is attached and Figura is set before CreateDocument,
    ''' because document creation raises the header event that reads Figura.
    ''' </summary>
    Private Sub PBImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBImprime.Click
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim gr As DevExpress.XtraPrinting.BrickGraphics
        Try
            Dim PrintableComponentLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            PrintableComponentLink.Component = GridControl2
            AddHandler PrintableComponentLink.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim footer As New DevExpress.XtraPrinting.PageFooterArea
            ' The printing system replaces the [Page #] and [Pages #] placeholders with the
            ' current page number and the total page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Center
            Dim headerFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)

            Figura = CType(PictureBox1.Image, Bitmap)

            PrintableComponentLink.PageHeaderFooter = headerFooter
            PrintableComponentLink.Margins.Bottom = 70
            PrintableComponentLink.Margins.Top = 110

            PrintableComponentLink.CreateDocument()
            PrintableComponentLink.ShowPreview()

        Catch ex As Exception
            MsgBox("Erro: " + ex.Message)
        End Try
        ' This runs after the Try/Catch, so the cursor goes back to default both after a preview
        ' and after an error message.
        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub GridView2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Only a right-button release expands the groups; other buttons do nothing.
        If e.Button = MouseButtons.Right Then GridView2.ExpandAllGroups()
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Dim i As Integer
        ' The range 0 to RowCount - 1 covers each visible row. An empty view runs no iterations.
        For i = 0 To GridView5.RowCount - 1
            ' Every row is marked, whatever it held, so a mixed list ends all marked.
            GridView5.SetRowCellValue(i, "Marcar", True)
        Next
    End Sub

    Private Sub OutlookPanelGeral_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles OutlookPanelGeral.Paint
    End Sub

    Private Sub GridControl2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click
    End Sub
End Class
