' A cash-difference report screen. Loading sets today's dates, the store list and default grouping
' options. Filtrar then runs the Relatorio_Diferenca_Caixa procedure for the chosen dates and
' stores and fills GridControl1, which GridView2 displays. Each grouping checkbox rebuilds
' GridView2's grouping and column order through ConfiguraColunas, and in doing so clears the
' loaded data. Print and the three exports all work from the rows currently in GridControl1. The
' form-level flags CarregandoTela, MarcarTodos and ExpandirLojas carry state between these
' handlers.
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports System.Drawing
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports ClassesDraveDex


Partial Public Class FRM_Relatorio_Diferencas_Caixa
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' If PageLoad reports failure the form closes at once, before it is ever used.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SkinManager.Default.RegisterAssembly(GetType(TaldaviaSelleRioSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()

        Catch ex As Exception

        End Try

    End Sub

    ' Carrega dados iniciais da tela

    Private Function PageLoad() As Boolean
        ' Stays False unless every setup step below completes, which is what makes the Load
        ' handler close the form.
        PageLoad = False

        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Diferenca de Caixa"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Office"

            LimpaCampos()

            Cursor = Cursors.WaitCursor

            ' The date boxes are kept disabled while the checkboxes below are set and are
            ' re-enabled once the defaults are in place.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Seleciona todas as lojas

            If Licenca_Multilojas = True Then
                ' With a multi-store licence the store checkbox is shown and checked, so results
                ' group by store first, and the store grid is filled for selection.
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)

            Else
                ' Without that licence the store panel is hidden and Filtrar falls back to the
                ' configured store.
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If
            ' Default grouping is by cash date, then period, then operator, with payment type
            ' shown as a column; cash register, closing number and the difference total start off.
            chkDataCaixa.Checked = True
            chkPeriodo.Checked = True
            chkCaixa.Checked = False
            chkOperador.Checked = True
            chkFechamento.Checked = False
            chkTipoPgto.Checked = True
            chkTotalizadorDiferenca.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Applies MarcarTodos to every store row and flips the flag, so the button then offers
            ' the opposite action.
            MarcaDesmarca()

            ' Cleared before ConfiguraColunas, because that method returns without doing anything
            ' while CarregandoTela is True.
            CarregandoTela = False

            ConfiguraColunas()

            Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            CarregandoTela = False
        End Try

    End Function

    Private Sub LimpaCampos()
        Try
            ' The short-date string converts back to today's date at midnight, so both ends of the
            ' period default to today.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub


    ' Filtra relatório

    Private Function Filtrar() As Boolean

        Dim QuebraLinha As String
        Dim DataComandoRelatorio As String

        Filtrar = False

        Try

            Cursor = Cursors.WaitCursor

            ' An invalid period stops here without querying; the Finally block still restores the
            ' cursor.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas = True Then
                ' Builds a comma-separated list of the codes in rows whose Marcar cell displays
                ' "Checked"; for example, stores 1 and 3 ticked give "1,3".
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then

                            SelecaoLojasC = GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & "," & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = ClasseFuncoesGerais.ConfigLoja
            End If

            ' An empty list means no store was ticked, so the procedure is never called with no
            ' stores.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja!", 2, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor

            Application.DoEvents()

            ' The start date gets 00:00:00.000 and the end date 23:59:59.000, so both whole days
            ' are included; a single-day range covers exactly that day.
            arzDataUmRelatorio = Formata_DataHora_Dados_ST(txtDataInicio.Text & " 00:00:00.000", "-")
            arzDataDoisRelatorio = Formata_DataHora_Dados_ST(txtDataFim.Text & " 23:59:59.000", "-")

            ' The store list is wrapped in quotes with any embedded single quote doubled, so it
            ' reaches the procedure as one string argument.
            DataComandoRelatorio = "EXECUTE Relatorio_Diferenca_Caixa " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & ",'" & Replace(SelecaoLojasC, "'", "''") & "'"

            ' The exact command text is written to this file before it is run.
            Grava_Arquivo_Texto("C:\Ms\Dravedex\Comando.txt", DataComandoRelatorio & QuebraLinha)

            ' On load failure only a message is shown and Filtrar stays False.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, DataComandoRelatorio, Config.TemWEB) = False Then

                MontaMsgBox("Erro ao carregar grade!", 2, Config.paf_nome)

            Else
                Cursor = Cursors.Default

                lblAguarde.Visible = False

                GridView2.BestFitColumns()

                Application.DoEvents()

                ' An empty result is still a successful load: the user is told and focus returns
                ' to the start date, but Filtrar returns True.
                If GridView2.DataRowCount = 0 Then
                    MontaMsgBox("Nenhum registro foi encontrado!", 1, Config.paf_nome)
                    txtDataInicio.Focus()
                End If

                Filtrar = True

            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, including the early Exit Function branches, so the waiting
            ' label and cursor never stay on.
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try

    End Function

    ' Fechar a tela

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape goes through FechaTela, which resets the dates before closing.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LimpaProdutos()

        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception

        End Try

    End Sub

    ' Expandir todos os grupos

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Keeps the store list fully expanded whenever its grouping changes.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ' Imprime relatório
    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    '  Imprime relatório

    Private Function PrintRelatorio() As Boolean

        Dim printableComponentLink1 As PrintableComponentLink
        Dim PageFooterArea1 As PageFooterArea
        Dim pageHeaderFooter1 As PageHeaderFooter

        PrintRelatorio = False

        Try

            ' Printing needs loaded rows; after any grouping change ConfiguraColunas empties the
            ' grid, so Filtrar must be run again first.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 1, Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            ' The link prints GridControl1 as it is currently grouped and laid out, using its own
            ' new PrintingSystem.
            printableComponentLink1 = New PrintableComponentLink(New PrintingSystem())
            printableComponentLink1.Component = GridControl1

            TituloRelatorio = "Diferenças de Caixa"

            ' These shared fields, which Filtrar filled with formatted query dates, are
            ' overwritten here with the dates as typed, before the header handler is attached.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            PageFooterArea1 = New PageFooterArea
            ' The bracketed placeholders are filled in by the printing system with the current
            ' page number and the page count.
            PageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea1.LineAlignment = BrickAlignment.Near
            pageHeaderFooter1 = New PageHeaderFooter(Nothing, PageFooterArea1)

            ' The logo in PictureBox1 is placed in the shared Figura field before the document is
            ' created.
            Figura = PictureBox1.Image

            With printableComponentLink1
                .PageHeaderFooter = pageHeaderFooter1
                .Margins.Bottom = 5
                .Margins.Top = 5
                .Margins.Left = 10
                .Margins.Right = 10
                .Landscape = False
                .CreateDocument()
                ' The preview dialog is modal, so the disposal below runs only after the user
                ' closes it.
                .ShowPreviewDialog()

            End With
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()

            PrintRelatorio = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default

        End Try

    End Function

    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself, so the start date gets focus only on the first paint and
            ' not on every repaint.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MarcaDesmarca()
        Try

            ' Writes the current MarcarTodos value into every store row; the flag is inverted only
            ' after the loop.
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarcar Todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar Todos"
                MarcarTodos = True
            End If

        Catch
        End Try

    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

        If GridView2.DataRowCount = 0 Then
            MontaMsgBox("Não existem dados!", 1, Config.paf_nome)
            Exit Sub
        End If

        ' Exports GridControl1 with this folder and file name as defaults, as do the TXT and HTML
        ' handlers below for GridView2.
        ExportaRelatoriosExcel(GridControl1, ("C:\Ms\DraveDex\Relatorios\"), ("DiferencaCaixa.xls"), "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 1, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, ("C:\Ms\DraveDex\Relatorios\"), ("DiferencaCaixa.txt"), ("Arquivos Texto (*.txt)|*.txt"), "", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 1, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView2, ("C:\Ms\DraveDex\Relatorios\"), ("DiferencaCaixa.html"), ("Arquivos Texto (*.html)|*.html"))

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try

            ' A right click on the store list toggles between collapsing and expanding all of its
            ' groups, tracked by ExpandirLojas.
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


    ''' <summary>
    ''' Any of the eight grouping and display checkboxes rebuilds the layout the same way.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    chkLoja.CheckedChanged, chkOperador.CheckedChanged, chkTotalizadorDiferenca.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged, chkPeriodo.CheckedChanged, chkFechamento.CheckedChanged, chkTipoPgto.CheckedChanged
        Try
            ConfiguraColunas()
        Catch
        End Try
    End Sub

    Private Sub ConfiguraColunas()

        Dim iCol As Integer
        Dim iColunaColunas As Integer
        Dim iColunasGrid As Integer

        Try

            ' Skipped while the form is still loading, so the checkbox assignments in PageLoad do
            ' not each trigger a rebuild.
            If CarregandoTela = True Then
                Exit Sub
            End If

            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()
            ' Clears the loaded rows as well as the grouping and summaries, so after any checkbox
            ' change the report must be filtered again.
            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()
            GridView2.GroupSummary.Clear()

            iColunaColunas = 0
            If chkLoja.Visible = True Then
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        iColunaColunas = iColunaColunas + 1
                    End If
                Next
            End If

            iCol = 0
            iColunasGrid = 0

            ' Group levels follow a fixed order: store, cash date, period, cash register,
            ' operator, closing number. Each checked option takes the next index, so with the
            ' defaults and no store grouping, cash date is 0, period 1 and operator 2.
            If chkLoja.Checked = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = iCol
                ColLoja.Group()
                ' The column is shown only long enough to group on it; hiding it afterwards
                ' together with ShowGroupedColumns False keeps grouped values in the group rows
                ' only.
                ColLoja.Visible = False
                iCol = iCol + 1
            Else
                ColLoja.Visible = False
            End If

            If chkDataCaixa.Checked = True Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = iCol
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False
                iCol = iCol + 1
            Else
                ColDataCaixa.Visible = False
            End If

            If chkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = iCol
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                iCol = iCol + 1
            Else
                ColPeriodo.Visible = False
            End If

            If chkCaixa.Checked = True Then
                ColCaixa.Visible = True
                ColCaixa.GroupIndex = iCol
                ColCaixa.Group()
                ColCaixa.Visible = False
                iCol = iCol + 1
            Else
                ColCaixa.Visible = False
            End If

            If chkOperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = iCol
                ColOperador.Group()
                ColOperador.Visible = False
                iCol = iCol + 1
            Else
                ColOperador.Visible = False
            End If

            If chkFechamento.Checked = True Then
                ColNFechamento.Visible = True
                ColNFechamento.GroupIndex = iCol
                ColNFechamento.Group()
                ColNFechamento.Visible = False
                iCol = iCol + 1
            Else
                ColNFechamento.Visible = False
            End If

            ' Payment type, when shown, takes position 0 and pushes the value columns right;
            ' unchecked, system value, counted value and difference take positions 0, 1 and 2.
            If chkTipoPgto.Checked = True Then
                ColTipoPagamento.VisibleIndex = iColunasGrid
                iColunasGrid = iColunasGrid + 1
            Else
                ColTipoPagamento.Visible = False
            End If

            ColVlrSistema.VisibleIndex = iColunasGrid
            iColunasGrid = iColunasGrid + 1

            ColVlrApurado.VisibleIndex = iColunasGrid
            iColunasGrid = iColunasGrid + 1

            ColDiferenca.VisibleIndex = iColunasGrid
            iColunasGrid = iColunasGrid + 1


            ' Adds a sum of the Diferença column to each group row, formatted with two decimals.
            If chkTotalizadorDiferenca.Checked Then

                GridView2.GroupSummary.Add(SummaryItemType.Sum, "Diferença", GridView2.Columns("Diferença"), "{0:n2}")


            End If

            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            GridView2.BestFitColumns()

            Application.DoEvents()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try

    End Sub



End Class
