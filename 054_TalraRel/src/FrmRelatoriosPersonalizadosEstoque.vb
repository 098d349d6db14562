' Builds custom stock reports: the user picks columns of the Estoque table, views the matching
' rows and prints them with a page header and footer. Loading the form fills GridControl1 with
' every Estoque column name and data type from INFORMATION_SCHEMA. btFiltrar turns the rows
' selected in GridView1 into a SELECT whose result loads into GridControl2. btnImprime prints
' GridControl2 through a DevExpress link whose header callback reads the Figura field, so Figura
' must be set before CreateDocument runs. The constructor separately loads the store grid from a
' stored procedure.
Imports DevExpress.XtraGrid.Columns
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Components
Imports Stimulsoft.Base
Imports DevExpress.XtraGrid
Imports FuncoesDados
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports System.Drawing
Imports ClassesMisterChefNet.Classes


Public Class FrmRelatoriosPersonalizadosEstoque
    ''' <summary>
    ''' Header image, assigned from PictureBox1 in btnImprime and read by
    ''' Link_CreateInnerPageHeaderArea; if it is Nothing, CreatePageHeader throws when reading its
    ''' Width and btnImprime's Catch shows the message.
    ''' </summary>
    Private Figura As Bitmap

    ''' <summary>
    ''' Besides building the controls, fills GridControlLojas by passing the
    ''' LojasSelecionaRelatorios procedure call, the data connection and the TemWEB flag to
    ''' FuncoesDados.CarregaGridTotalLocal.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControlLojas, "Execute LojasSelecionaRelatorios", ClassesMisterChefNet.Configuracoes.Config.TemWEB)

    End Sub

    ''' <summary>
    ''' Gives GridControl1 one row per Estoque column with its COLUMN_NAME and DATA_TYPE; the rows
    ''' the user selects in GridView1 become the column list in btFiltrar.
    ''' </summary>
    Sub CarregaCamposCombo()
        Dim consultasql As String

        consultasql = "SELECT COLUMN_NAME,DATA_TYPE FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Estoque' "

        Dim dadapter As System.Data.SqlClient.SqlDataAdapter = New System.Data.SqlClient.SqlDataAdapter(consultasql, ConexaoFuncoesDados)
        Dim dt As DataTable = New DataTable
        dadapter.Fill(dt)
        GridControl1.DataSource = dt.DefaultView

    End Sub

    Private Sub FrmRelatoriosVendasvb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the custom skin assembly before any column data is loaded.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        CarregaCamposCombo()
    End Sub


    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        ' Removes the previous query's columns so GridView2 shows only the fields of the new
        ' result set.
        GridView2.ClearColumnErrors()
        GridView2.Columns.Clear()
        Try
            Dim strSelect As String
            Dim intI As Integer

            For Each intI In GridView1.GetSelectedRows()
                ' Each selected field is wrapped in brackets with any "]" doubled, so a name such
                ' as a]b becomes [a]]b] and stays one quoted identifier.
                strSelect = strSelect & String.Format("[{0}],", Convert.ToString(GridView1.GetRowCellValue(intI, "COLUMN_NAME")).Replace("]", "]]"))
            Next
            ' Drops the trailing comma. For example, fields Codigo and Nome give
            ' "[Codigo],[Nome],", which becomes "[Codigo],[Nome]". With no row selected, strSelect
            ' stays Nothing, so .Length throws and the Catch shows the error message to the user.
            strSelect = Mid(strSelect, 1, strSelect.Length - 1)

            FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControl2, "Select " & strSelect & " From Estoque ", ClassesMisterChefNet.Configuracoes.Config.TemWEB)

            ' An empty result only shows an information box; the emptied grid stays on screen.
            If (GridView2.RowCount = 0) Then
                MsgBox("Nenhum registro foi selecionado com o critério utilizado.", MsgBoxStyle.Information Or MsgBoxStyle.Question, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

    End Sub

    Private Sub panelDataGrid_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelDataGrid.Paint

    End Sub

    Private Sub StiOutlookBarInfosProdutos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles StiOutlookBarInfosProdutos.Paint

    End Sub

    Private Sub chkGrupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkSubgrupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Runs while the link builds the document, drawing both the title header and the date and page
    ''' footer into the inner page header area.
    ''' </summary>
    Public Sub Link_CreateInnerPageHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        CreatePageHeader(e.Graph, "Estoque de Produtos", Figura, Color.Black)
        CreatePageFooter(e.Graph)
    End Sub

    ''' <summary>
    ''' Draws the print date at the left, then the version text with page numbers, which
    ''' NumberOfTotal fills as {0} for the current page and {1} for the total.
    ''' </summary>
    Private Sub CreatePageFooter(ByVal gr As DevExpress.XtraPrinting.BrickGraphics)
        gr.Font = New Font("Arial", 8, FontStyle.Regular)
        gr.BackColor = Color.Transparent
        gr.Modifier = BrickModifier.MarginalFooter
        Dim r1, r2 As RectangleF
        r1 = New RectangleF(100, 0, 0, gr.Font.Height)
        r2 = New RectangleF(0, 0, 0, gr.Font.Height)
        Dim pb As DevExpress.XtraPrinting.PageInfoBrick
        pb = gr.DrawPageInfo(PageInfo.DateTime, "dd/MM/yyyy", Color.Black, r2, BorderSide.None)
        pb = gr.DrawPageInfo(PageInfo.NumberOfTotal, "Sistema Pririro Misterchef Versão " & ClassesMisterChefNet.Configuracoes.Config.ConfigTextoVersao & "                            Pág. {0} de {1}", Color.Black, r1, BorderSide.None)
        pb.Url = "www.sistemarestaurante.example"
        pb.Hint = pb.Url
        ' Far alignment with AutoWidth pushes the page text to the right edge, so it does not
        ' overlap the date drawn at the left.
        pb.Alignment = BrickAlignment.Far
        pb.AutoWidth = True
    End Sub

    ''' <summary>
    ''' Lays out a two-row table, the image on the first row and the title on the second, then adds
    ''' a right-aligned single-space info brick in an 8 pt font.
    ''' </summary>
    Private Sub CreatePageHeader(ByVal gr As DevExpress.XtraPrinting.BrickGraphics, ByVal reportName As String, ByVal imgTitle As Image, ByVal c As Color)
        gr.BackColor = Color.Transparent
        gr.Modifier = DevExpress.XtraPrinting.BrickModifier.MarginalHeader
        gr.Font = New Font("Arial", 14, FontStyle.Bold)
        Dim rect As New RectangleF(0, 0, 0, gr.Font.Height)
        Dim headerTable As New DevExpress.XtraPrinting.PageTableBrick()
        Dim imgBrick As DevExpress.XtraPrinting.PageImageBrick
        Dim infoTitle As DevExpress.XtraPrinting.PageInfoBrick
        Dim row As New DevExpress.XtraPrinting.TableRow()
        imgBrick = New DevExpress.XtraPrinting.PageImageBrick()
        imgBrick.Image = imgTitle
        ' The image brick takes the bitmap's own pixel size, so a large PictureBox1 image makes a
        ' tall header.
        imgBrick.Rect = New RectangleF(0, 0, imgTitle.Width, imgTitle.Height)
        imgBrick.Sides = DevExpress.XtraPrinting.BorderSide.None
        imgBrick.BackColor = Color.Transparent
        row.Bricks.Add(imgBrick)
        headerTable.Rows.Add(row)
        infoTitle = New DevExpress.XtraPrinting.PageInfoBrick
        row = New DevExpress.XtraPrinting.TableRow()
        ' The title is passed as the brick's Format text, so it prints as given on every page.
        infoTitle.Format = reportName
        infoTitle.ForeColor = c
        infoTitle.Rect = rect
        infoTitle.Sides = DevExpress.XtraPrinting.BorderSide.None
        row.Bricks.Add(infoTitle)
        headerTable.Rows.Add(row)
        gr.DrawBrick(headerTable)
        headerTable.UpdateSize()


        gr.Font = New Font("Arial", 8, FontStyle.Bold)
        Dim r1, r2 As RectangleF
        r1 = New RectangleF(0, 0, 0, gr.Font.Height)
        r2 = New RectangleF(0, 0, 0, gr.Font.Height)
        Dim pb As DevExpress.XtraPrinting.PageInfoBrick
        Dim frmtPeriodo As String
        frmtPeriodo = " "
        pb = gr.DrawPageInfo(PageInfo.None, frmtPeriodo, Color.Black, r2, BorderSide.None)
        pb.Alignment = BrickAlignment.Far
        pb.LineAlignment = BrickAlignment.Center
        pb.AutoWidth = True

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GridView2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A right click expands every group in the result grid.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            GridView2.ExpandAllGroups()
        End If
    End Sub

    ''' <summary>
    ''' intCont is never assigned and stays 0, so the loop sets Marcar to True on rows 0 through
    ''' RowCount - 1 of GridView5; with no rows it does nothing.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Dim intCont, intCont2 As Integer

        For intCont2 = intCont To GridView5.RowCount - 1
            GridView5.SetRowCellValue(intCont2, "Marcar", True)
        Next

    End Sub

    Private Sub OutlookPanelGeral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles OutlookPanelGeral.Paint

    End Sub

    Private Sub GridControl2_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

    Private Sub btnImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprime.ItemClick
        Cursor.Current = Cursors.WaitCursor
        Try
            ' Wraps GridControl2 in a link with its own PrintingSystem and attaches the header
            ' handler before the document is built.
            Dim printableComponentLink1 As New PrintableComponentLink(New PrintingSystem())
            printableComponentLink1.Component = GridControl2
            AddHandler printableComponentLink1.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim pfa2 As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled in by the printing system, so the bottom margin
            ' shows this text on each page.
            pfa2.Content.Add("Página [Page #] of [Pages #]")
            pfa2.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            Dim gfhf As New PageHeaderFooter(Nothing, pfa2)
            ' Must be set before CreateDocument, since the header handler reads Figura while the
            ' document is built.
            Figura = CType(PictureBox1.Image, Bitmap)
            printableComponentLink1.PageHeaderFooter = gfhf
            printableComponentLink1.Margins.Bottom = 70
            ' The 110 top margin leaves room for the image and title rows drawn in the header.
            printableComponentLink1.Margins.Top = 110

            printableComponentLink1.CreateDocument()
            printableComponentLink1.ShowPreview()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
        ' Sits after the Try block, so the cursor is restored whether printing succeeded or the
        ' Catch showed an error.
        Cursor.Current = Cursors.Default
    End Sub
End Class
