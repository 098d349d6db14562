' Builds a sales report of products and their add-ons. The user picks a date range, stores when
' the multi-store licence is on, optional group and subgroup filters, and which grouping levels to
' use. frmCarrega turns these choices into one SQL aggregate and loads the result into gcRelatorio
' through GridLoadModulo. frmColuna rebuilds the grid's group levels in the same order as the
' optional SELECT columns, and runs again whenever a grouping checkbox changes. The print and
' export handlers work on the loaded grid and read form-level fields (expLoja, expData) that
' frmCarrega sets, so their titles and file names reflect the last successful filter.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Math
Imports System.Data.odbc
Imports System.Data.SqlClient
Imports System.EventArgs
Imports System.Object
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Design
Imports Stimulsoft.Report.Dialogs
Imports Stimulsoft.Report.Components
Imports Stimulsoft.Base
Imports Stimulsoft.Base.Drawing

Imports CrystalDecisions.Shared

Imports CrystalDecisions.CrystalReports.Engine

Imports System.Drawing.Printing

Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FRM_Relatorio_Vendas_Produtos_e_Adicionais
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Inicializa Form"
    ''' <summary>
    ''' If frmLoad returns False the form closes before it is shown; frmLoad returns False only when
    ''' it hits an exception.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If (Not frmLoad()) Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prepares controls in a fixed order: default dates, store list visibility, checkbox defaults,
    ''' then frmOpen = False so that the closing frmColuna call actually rebuilds the grid layout.
    ''' </summary>
    Private Function frmLoad() As Boolean
        frmLoad = False
        Try
            frmClear()
            Me.Cursor = Cursors.WaitCursor
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Without the multi-store licence the store column and store grid are hidden, and
            ' frmCarrega filters on UsarCLS.ConfigLoja instead of reading GridView5.
            If (Not Licenca_Multilojas) Then
                chkLoja.Visible = False
                chkLoja.Checked = False
                gcLojas.Visible = False
            Else
                chkLoja.Visible = True
                chkLoja.Checked = True

                ' Fills gcLojas with the stores; frmCarrega later reads each row's "Marcar" and
                ' "Código Loja" cells from GridView5.
                CarregaLojasRelatorios(gcLojas)
                FuncoesDados.ToNaLoja(GridView5)

            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Setting these checkboxes raises CheckedChanged, which runs frmColuna. The explicit
            ' frmColuna call below still guarantees the layout when none of these values actually
            ' changed.
            chkDataCaixa.Checked = False
            chkCaixa.Checked = False

            chkGrupo.Checked = False
            chkSubgrupo.Checked = True

            frmOpen = False

            frmColuna()


            frmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Defaults both ends of the period to today, so a first Filtrar reports a single day.
    ''' </summary>
    Private Sub frmClear()
        Try
            txtDataInicio.DateTime = Now.Date
            txtDataFim.DateTime = Now.Date
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Filtrar"
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            frmCarrega()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds and runs the report query. Returns True once the query loads, even when it yields no
    ''' rows (a message is shown then). It returns False on an invalid period, no store chosen, a
    ''' load error or an exception.
    ''' </summary>
    Private Function frmCarrega() As Boolean
        Dim query As String
        frmCarrega = False
        Try

            Dim A As Integer

            If (Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text)) Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both store filters are rebuilt on every run, so stores unchecked since the last run
            ' are dropped.
            queryLoja = ""
            queryLojaC = ""
            Me.Cursor = Cursors.WaitCursor
            'Carregar as lojas
            If (Not Licenca_Multilojas) Then
                queryLojaC = "(P.[Loja] = " & UsarCLS.ConfigLoja
                expLoja = "LJ" & C_dblCampo(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' Each checked store extends the OR list and the file-name tag. Example: stores 1
                ' and 3 checked give queryLojaC "(P.[Loja] = 1 OR P.[Loja] = 3" (the closing
                ' parenthesis is added below) and expLoja "LJ01-03".
                For A = 0 To GridView5.DataRowCount - 1
                    If (GridView5.GetRowCellDisplayText(A, "Marcar") = "Checked") Then
                        If (queryLojaC = "") Then
                            queryLojaC = "(P.[Loja] = " & GridView5.GetRowCellDisplayText(A, "Código Loja")
                            expLoja = "LJ" & C_dblCampo(GridView5.GetRowCellDisplayText(A, "Código Loja")).ToString("00")
                        Else
                            queryLojaC = queryLojaC & " OR P.[Loja] = " & GridView5.GetRowCellDisplayText(A, "Código Loja")
                            expLoja = expLoja & "-" & C_dblCampo(GridView5.GetRowCellDisplayText(A, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty queryLojaC means no store row was checked, so no query is run.
            If (queryLojaC = "") Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(gcLojas, False)
                Exit Function
            End If

            queryLojaC = queryLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' expData is "DT", the start date text without slashes, "a", then the end date without
            ' slashes; the export handlers append it to the file name.
            expData = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' queryLoja is the same store condition without the "P." alias, e.g. "([Loja] = 1 OR
            ' [Loja] = 3)".
            queryLoja = Replace(queryLojaC, "P.", "")

            ' Clearing the grid first means a failed load leaves the grid empty instead of showing
            ' stale rows.
            gcRelatorio.DataSource = Nothing

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            FrmEvento()

            'Começa a criação da Query do Relatório...
            query += "SELECT "
            ' Each optional column here must have a matching entry in the GROUP BY below, in the
            ' same checkbox order; otherwise the aggregate query fails. The store column joins
            ' code and name, e.g. "3-" followed by the store name.
            If (chkLoja.Checked) Then
                query += "CAST(P.[Loja] as NVARCHAR) + '-' + L.[Nome Loja] as [Loja], "
            End If

            If (chkDataCaixa.Checked) Then
                query += "P.[Data Caixa], "
            End If

            If (chkCaixa.Checked) Then
                query += "P.[Nº Caixa], "
            End If

            If (chkGrupo.Checked) Then
                query += "E.[Grupo], "
            End If

            If (chkSubgrupo.Checked) Then
                query += "E.[Subgrupo], "
            End If

            ' Each row pairs the main product taken from Estoque (through P.[Código Adicional])
            ' with the add-on sold on the Produto row.
            query += "	E.[Código Produto] as [Código Produto], "
            query += "	E.[Nome Produto] as [Produto], "
            query += "	P.[Código Produto] as [Código Adicional], "
            query += "	P.[Nome Produto] as [Adicional], "

            query += "	SUM(P.[Quantidade]) as [Quantidade], "
            ' Valor sums quantity times price per row; for example, 2 units at 3.50 plus 1 unit at
            ' 4.00 give Quantidade 3 and Valor 11.00.
            query += "	SUM(P.[Quantidade] * P.[Preço]) as [Valor] "

            query += "FROM "
            query += "	[Produto] P "
            query += "INNER JOIN "
            query += "	[Estoque] E "
            query += "ON "
            ' Joining on both code and store keeps each add-on tied to the product record of the
            ' same store.
            query += "	P.[Código Adicional] = E.[Código Produto] AND P.[Loja] = E.[Loja] "
            query += "INNER JOIN "
            query += "	[Lojas] L "
            query += "ON "
            query += "	L.[Código Loja] = P.[Loja] "
            query += "WHERE "
            ' P.[Código Adicional] <> 0 keeps only rows that are add-ons of some product. The date
            ' bounds are inclusive on both ends.
            query = query & "	P.[Data Caixa] >= " & C_dateCampo(txtDataInicio.Text) & " AND P.[Data Caixa] <= " & C_dateCampo(txtDataFim.Text) & " AND P.[Código Adicional] <> 0 AND " & queryLojaC

            ' boGruA and boSubA track whether the "AND (" opener has already been written, so that
            ' later conditions are joined with OR.
            Dim boGruA As Boolean = False
            Dim boSubA As Boolean = False
            If (chkGrupoSelect.Checked) Then
                For A = 0 To GridViewGrupos.DataRowCount - 1
                    If (GridViewGrupos.GetRowCellValue(A, "Marcado")) = True Then
                        If (boGruA) Then
                            query += " OR "
                        Else
                            query += " AND ("
                        End If
                        ' A checked group is added as an equality on E.[Grupo], with the value
                        ' formatted by C_strCampo.
                        query += "E.[Grupo] = " & C_strCampo(GridViewGrupos.GetRowCellDisplayText(A, "Grupo"), False, 1, False)
                        boGruA = True
                    End If
                Next
            End If

            If (chkSubgrupoSelect.Checked) Then
                For A = 0 To GridViewSubgrupos.DataRowCount - 1
                    If (GridViewSubgrupos.GetRowCellValue(A, "Marcado")) = True Then
                        ' Groups and subgroups share one parenthesised OR list. A row passes if it
                        ' is in any checked group or in any checked subgroup. Example: group X and
                        ' subgroup Y checked give " AND (E.[Grupo] = X OR E.[Subgrupo] = Y)".
                        If (boGruA Or boSubA) Then
                            query += " OR "
                        Else
                            query += " AND ("
                        End If
                        query += "E.[Subgrupo] = " & C_strCampo(GridViewSubgrupos.GetRowCellDisplayText(A, "Subgrupo"), False, 1, False)
                        boSubA = True
                    End If
                Next
            End If

            ' The parenthesis is closed only if one was opened; with both selectors on but nothing
            ' checked, no group or subgroup filter is applied.
            If (boGruA Or boSubA) Then
                query += ")"
            End If

            query += " AND P.[Composição] = 0 " 'APRESENTO O PRODUTO NORMAL E NÃO O FILHO
            query += "GROUP BY "
            ' The store is grouped by both code and name because the SELECT expression uses both.
            If (chkLoja.Checked) Then
                query += "P.[Loja], "
                query += "L.[Nome Loja], "
            End If

            If (chkDataCaixa.Checked) Then
                query += "P.[Data Caixa], "
            End If

            If (chkCaixa.Checked) Then
                query += "P.[Nº Caixa], "
            End If

            If (chkGrupo.Checked) Then
                query += "E.[Grupo], "
            End If

            If (chkSubgrupo.Checked) Then
                query += "E.[Subgrupo], "
            End If

            query += "	E.[Código Produto], "
            query += "	E.[Nome Produto], "
            query += "	P.[Código Produto], "
            query += "	P.[Nome Produto]"

            ' GridLoadModulo runs the query on UsarCLS.ConexaoDados and binds the result to
            ' gcRelatorio. A False result stops here with an error message.
            If (Not GridLoadModulo(UsarCLS.ConexaoDados, gcRelatorio, query, UsarCLS.TemWEB)) Then
                MsgBox("Erro ao carregar o relatório !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' GridView2 is the view of gcRelatorio, so its row count tells whether the query
            ' returned data.
            If (GridView2.DataRowCount <> 0) Then
                FrmEvento()
                frmCarrega = True
            Else
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
                frmCarrega = True
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
        End Try
    End Function
#End Region

#Region "Fechar Formulario"
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            frmClose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form from anywhere in it.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.Escape) Then
                frmClose()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmClose()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "expandir grid"
    ''' <summary>
    ''' After any regrouping, every report group is expanded so all add-on rows stay visible.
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
#End Region

#Region "Imprimir"
    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            frmPrint()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the grid as landscape through a DevExpress PrintableComponentLink, with a page-number
    ''' footer and a header supplied by Link_CreatePageHeaderArea. It then opens the preview dialog.
    ''' </summary>
    Private Function frmPrint() As Boolean
        Dim PrintingSystem1 As PrintingSystem
        Dim PageHeaderFooter1 As PageHeaderFooter
        Dim PageFooterArea1 As PageFooterArea
        Dim PrintableComponentLink1 As PrintableComponentLink
        frmPrint = False
        Try
            If (GridView2.DataRowCount = 0) Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            PrintingSystem1 = New PrintingSystem
            PrintableComponentLink1 = New PrintableComponentLink(PrintingSystem1)
            PrintableComponentLink1.Component = gcRelatorio


            ' With several stores, the "LJ" prefix of expLoja becomes " Loja:". Example: "LJ01-03"
            ' gives "Produtos e Adicionais Loja:01-03".
            If (Not Licenca_Multilojas) Then
                TituloRelatorio = "Produtos e Adicionais"
            Else
                TituloRelatorio = "Produtos e Adicionais" & Replace(expLoja, "LJ", " Loja:")
            End If

            AddHandler PrintableComponentLink1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            PageFooterArea1 = New PageFooterArea()
            ' [Page #] and [Pages #] are filled with the current page number and the page count.
            PageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea1.LineAlignment = BrickAlignment.Near

            PageHeaderFooter1 = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooterArea1)

            ' TituloRelatorio and Figura are form-level values set before CreateDocument, which
            ' raises CreatePageHeaderArea.
            Figura = Me.PictureBox1.Image

            PrintableComponentLink1.PageHeaderFooter = PageHeaderFooter1
            PrintableComponentLink1.Margins.Bottom = 70
            PrintableComponentLink1.Margins.Top = 110
            PrintableComponentLink1.Landscape = True
            PrintableComponentLink1.PrintingSystem.ShowMarginsWarning = False
            PrintableComponentLink1.CreateDocument()
            PrintableComponentLink1.ShowPreviewDialog()

            frmPrint = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "Não alterar"
    ''' <summary>
    ''' The handler removes itself, so the focus call runs only on the first paint.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioFaturamento_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Colunas"
    ''' <summary>
    ''' Rebuilds the grid grouping from the checkboxes. Counter A assigns group levels in the fixed
    ''' order store, cash date, cash register, group, subgroup, then product. Counter B orders the
    ''' visible data columns.
    ''' </summary>
    Private Sub frmColuna()
        Dim A As Integer
        Dim B As Integer
        Try
            If (Not frmOpen) Then
                PbAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                FrmEvento()

                ' Clearing the data source means any change to a grouping choice empties the
                ' report, and Filtrar must be run again.
                gcRelatorio.DataSource = Nothing
                GridView2.ClearGrouping()

                A = 0
                B = 0

                ' Example: with only store and subgroup checked, ColLoja gets level 0, ColSubgrupo
                ' level 1 and ColProduto level 2.
                If (chkLoja.Checked) Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = A
                    ColLoja.Group()
                    ColLoja.Visible = False
                    A += 1
                Else
                    ColLoja.Visible = False
                End If


                If (chkDataCaixa.Checked) Then
                    ColDataCaixa.Visible = True
                    ColDataCaixa.GroupIndex = A
                    ColDataCaixa.Group()
                    ColDataCaixa.Visible = False
                    A += 1
                Else
                    ColDataCaixa.Visible = False
                End If

                If (chkCaixa.Checked) Then
                    ColCaixa.Visible = True
                    ColCaixa.GroupIndex = A
                    ColCaixa.Group()
                    ColCaixa.Visible = False
                    A += 1
                Else
                    ColCaixa.Visible = False
                End If

                If (chkGrupo.Checked) Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = A
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    A += 1
                Else
                    ColGrupo.Visible = False
                End If

                If (chkSubgrupo.Checked) Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = A
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    A += 1
                Else
                    ColSubgrupo.Visible = False
                End If

                ' Product is always the innermost group level, so add-ons are always listed under
                ' their main product.
                ColCodigoProduto.Visible = False
                ColProduto.Visible = True
                ColProduto.GroupIndex = A
                ColProduto.Group()
                ColProduto.Visible = False
                A += 1

                ' Only add-on code, add-on name, quantity and value remain as data columns, in
                ' that order.
                ColCodigoAdicional.VisibleIndex = B
                B += 1
                ColAdicional.VisibleIndex = B
                B += 1
                ColQuantidade.VisibleIndex = B
                B += 1
                ColValor.VisibleIndex = B
                B += 1

                ' Hides grouped columns from the data rows so they appear only in the group
                ' headers.
                GridView2.OptionsView.ShowGroupedColumns = False
                GridView2.RefreshData()

                PbAguarde.Visible = False
                Me.Cursor = Cursors.Default
                FrmEvento()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            gcRelatorio.EndUpdate()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' A right click on the store grid toggles between collapsing and expanding all its groups. The
    ''' expande field remembers the last state across clicks.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If expande = True Then
                    GridView5.CollapseAllGroups()
                    expande = False
                Else
                    GridView5.ExpandAllGroups()
                    expande = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' All three exports require loaded rows. The file name is "RLTProdutosAdicionais" followed by
    ''' expData, expLoja and the extension. Excel receives the grid control, while HTML and TXT
    ''' receive its view.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If (GridView2.DataRowCount > 0) Then
                ExportaRelatoriosExcel(gcRelatorio, "C:\Ms\SelleRioNet\Relatorios\", "RLTProdutosAdicionais" & expData & expLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If (GridView2.DataRowCount > 0) Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTProdutosAdicionais" & expData & expLoja & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If (GridView2.DataRowCount > 0) Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTProdutosAdicionais" & expData & expLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Marcar e Desmarcar Lojas"

    ''' <summary>
    ''' Handles all five grouping checkboxes, so any grouping change goes through frmColuna.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged
        Try
            frmColuna()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkMarcado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMarcado.CheckedChanged
        Try
            If (chkMarcado.Checked = True) Then
                CampoClique(True)
            Else
                CampoClique(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the "Marcar" cell of every store row, which frmCarrega later reads to build the store
    ''' filter.
    ''' </summary>
    Private Sub CampoClique(ByVal Value As Boolean)
        Dim A As Integer
        Try
            For A = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(A, "Marcar", Value)
            Next
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Grupo"
    Private Sub chkGrupoSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGrupoSelect.CheckedChanged
        Try
            GrupoCarrega()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the distinct, non-empty groups from Estoque, excluding composite products unless they
    ''' are processed. Each group gets a Marcado bit that starts unchecked. Returns False only when
    ''' the load fails.
    ''' </summary>
    Private Function GrupoCarrega() As Boolean
        GrupoCarrega = False
        Try
            ' Turning the selector off clears the list and locks the select-all box, so frmCarrega
            ' adds no group filter.
            If (Not chkGrupoSelect.Checked) Then
                gcGrupo.DataSource = Nothing
                chkGrupoTodo.Checked = False
                chkGrupoTodo.Properties.ReadOnly = True
                GrupoCarrega = True
                Exit Function
            End If

            If (Not GridLoadModulo(UsarCLS.ConexaoDados, gcGrupo, "SELECT DISTINCT [Grupo], CAST (0 as Bit) as [Marcado] FROM [Estoque] WHERE (([Produto Composto] = 0) OR ([Produto Composto] = 1 AND [Processado] = 1)) AND [Grupo] <> ''", UsarCLS.TemWEB)) Then
                GrupoCarrega = False
                Exit Function
            End If

            chkGrupoTodo.Properties.ReadOnly = False
            GrupoCarrega = True

            ' When no group exists, unchecking chkGrupoSelect raises its CheckedChanged again.
            ' That second pass takes the branch above and clears the grid.
            If (GridViewGrupos.RowCount = 0) Then
                MsgBox("Nenhum grupo encontrado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                chkGrupoSelect.Checked = False
                chkGrupoTodo.Checked = False
                chkGrupoTodo.Properties.ReadOnly = True
                GrupoCarrega = True
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub chkGrupoTodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGrupoTodo.CheckedChanged
        Try
            If (chkGrupoTodo.Checked = True) Then
                CliqueGrupo(True)
            Else
                CliqueGrupo(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks or unchecks every group row; frmCarrega reads the same "Marcado" cell when building
    ''' the group filter.
    ''' </summary>
    Private Sub CliqueGrupo(ByVal Value As Boolean)
        Dim A As Integer
        Try
            For A = 0 To GridViewGrupos.DataRowCount - 1
                GridViewGrupos.SetRowCellValue(A, "Marcado", Value)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Subgrupo"
    ''' <summary>
    ''' Loads or clears the subgroup list whenever the subgroup selector is toggled. frmCarrega
    ''' reads its "Marcado" column to filter by subgroup.
    ''' </summary>
    Private Sub chkSubgrupoSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSubgrupoSelect.CheckedChanged
        Try
            SubgrupoCarrega()
        Catch ex As Exception

        End Try
    End Sub

#End Region
End Class
